namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch interface IAxisVMSpringParamsEvents
    /// </summary>
    [ComImport()]
    [Guid("BC84540C-5614-466D-B4F5-5A18A96F32BE")]
    [TypeLibType(((short)(TypeLibTypeFlags.FDispatchable)))]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMSpringParamsEvents
    {
        /// <summary>
        /// Collection-level events, raised by the application on the client through IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        void Cleared();
        /// <summary>
        /// Index refers to the entry that was removed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        void Deleted(
                        [In] int Index);
        /// <summary>
        /// Index identifies the entry that the ErrorCode belongs to.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        void Error(
                        [In] int Index, 
                        [In] int ErrorCode);
    }

    /// <summary>
    /// Delegate to handle the Cleared events of IAxisVMSpringParamsEvents.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMSpringParamsEvents_ClearedEventHandler();
    /// <summary>
    /// Delegate to handle the Deleted events of IAxisVMSpringParamsEvents.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMSpringParamsEvents_DeletedEventHandler(
                        [In] int Index);
    /// <summary>
    /// Delegate to handle the Error events of IAxisVMSpringParamsEvents.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMSpringParamsEvents_ErrorEventHandler(
                        [In] int Index, 
                        [In] int ErrorCode);
}
