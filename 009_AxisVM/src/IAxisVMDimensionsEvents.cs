/*
 * Declares the dispatch-only COM event interface for dimensions, with events for a clear, a
 * deletion by index, and an error that carries an index and an error code. It also declares one
 * delegate per event.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [ComImport()]
    [Guid("FA9415AB-92A9-4E38-86F8-7724F58AFA39")]
    [InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMDimensionsEvents
    {
        /// <summary>
        /// The runtime dispatches these events by DispId through IDispatch, so each number must
        /// match the server's type library.
        /// </summary>
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Cleared();
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Deleted([In()][MarshalAs(UnmanagedType.I4)] int Index);
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Error([In()][MarshalAs(UnmanagedType.I4)] int Index, [In()][MarshalAs(UnmanagedType.I4)] int ErrorCode);
    }

    /// <summary>
    /// ComVisible(false) keeps these delegates out of COM; each one mirrors the parameter list of
    /// its event.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMDimensionsEvents_ClearedEventHandler();

    [ComVisible(false)]
    public delegate void IAxisVMDimensionsEvents_DeletedEventHandler([In()][MarshalAs(UnmanagedType.I4)] int Index);

    [ComVisible(false)]
    public delegate void IAxisVMDimensionsEvents_ErrorEventHandler([In()][MarshalAs(UnmanagedType.I4)] int Index, [In()][MarshalAs(UnmanagedType.I4)] int ErrorCode);
}
