#pragma warning disable 1591

namespace AxisVM
{
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Handler type for the load groups Cleared event; ComVisible(false) keeps it for .NET clients
    /// only. It mirrors the load combinations handler but is a separate type bound to
    /// IAxisVMLoadGroupsEvents.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMLoadGroupsEvents_ClearedEventHandler();
    
    /// <summary>
    /// Handler type for the load groups Deleted event; the Index parameter must keep matching
    /// IAxisVMLoadGroupsEvents.Deleted for the event sink to forward it.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMLoadGroupsEvents_DeletedEventHandler([In()] int Index);
    
    /// <summary>
    /// Handler type for the load groups Error event; parameter order must stay Index then ErrorCode
    /// to match the DispId 203 event method.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMLoadGroupsEvents_ErrorEventHandler([In()] int Index, [In()] int ErrorCode);
    
    /// <summary>
    /// AxisVM load groupss
    /// </summary>
    [Guid("B78210FA-183E-4864-87BB-A2410BEA29DA")]
    [ComVisible(true)]
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType((System.Int16)((System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)))]
    public interface IAxisVMLoadGroupsEvents
    {
        /// <summary>
        /// Fires when all load groupss has been cleared
        /// </summary>
        [DispId(201)]
        void Cleared();
        
        /// <summary>
        /// Fires when a selected load groupss has been deleted
        /// </summary>
        /// <param name="Index">index of the load groups</param>
        [DispId(202)]
        void Deleted([In()] int Index);
        
        /// <summary>
        /// Fires when error occured during load groups generation
        /// </summary>
        /// <param name="Index">index of the load groups</param>
        /// <param name="ErrorCode">error code</param>
        [DispId(203)]
        void Error([In()] int Index, [In()] int ErrorCode);
    }
    
    /// <summary>
    /// AxisVM load groupss
    /// </summary>
    [Guid("78315280-72E6-4818-A195-FDC8727C89F5")]
    [ComVisible(true)]
    [ComImport()]
    [TypeLibType((System.Int16)((System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)))]
    public interface IAxisVMLoadGroups
    {
        /// <summary>
        /// Adds a new load groups
        /// </summary>
        /// <param name="Name">name of the load groups</param>
        /// <param name="LoadGroupType">loadgroup type of the load groups</param>
        /// <param name="SimultExc">load cases in the group act simultaneously</param>
        /// <param name="CombinationType">gropu cobination type</param>
        [DispId(203)]
        int Add([In(), MarshalAs(UnmanagedType.BStr)] string Name, [In()] ELoadGroupType LoadGroupType, [In()] ELongBoolean SimultExc, [In()] EGroupCombinationType CombinationType);
        
        /// <summary>
        /// Deletes a selected load groups
        /// </summary>
        /// <param name="Index">index of the load groups</param>
        [DispId(204)]
        int Delete([In()] int Index);
        [DispId(205)]
        int Count { get; }
        [DispId(0)]
        AxisVMLoadGroup this[[In] int Index] { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
