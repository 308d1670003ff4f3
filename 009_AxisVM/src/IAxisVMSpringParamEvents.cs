namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch interface IAxisVMSpringParamEvents
    /// </summary>
    [ComImport()]
    [Guid("12B0E4AC-7BF9-42B4-8390-300DCBD542E1")]
    [TypeLibType(((short)(TypeLibTypeFlags.FDispatchable)))]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMSpringParamEvents
    {
        /// <summary>
        /// Implemented by the client. DispIds 201 to 203 are fixed by the application's event
        /// interface and must not be renumbered.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        void Cleared();
        /// <summary>
        /// Index is the position of the item that was deleted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        void Deleted(
                        [In] int Index);
        /// <summary>
        /// ErrorCode is reported together with the Index it relates to.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        void Error(
                        [In] int Index, 
                        [In] int ErrorCode);
    }

    /// <summary>
    /// Delegate to handle the Cleared events of IAxisVMSpringParamEvents.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMSpringParamEvents_ClearedEventHandler();
    /// <summary>
    /// Delegate to handle the Deleted events of IAxisVMSpringParamEvents.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMSpringParamEvents_DeletedEventHandler(
                        [In] int Index);
    /// <summary>
    /// Delegate to handle the Error events of IAxisVMSpringParamEvents.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMSpringParamEvents_ErrorEventHandler(
                        [In] int Index, 
                        [In] int ErrorCode);
}
