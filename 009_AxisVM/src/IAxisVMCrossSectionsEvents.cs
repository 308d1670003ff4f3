/*
 * Declares the dispatch-only COM event interface for cross-section changes. It reports a clear, a
 * deletion by index, and an error that carries an index and an error code, and it declares one
 * delegate per event with a matching parameter list.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [ComImport()]
    [Guid("DDC4E583-C154-4E2A-A59E-8EE94402B294")]
    [InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMCrossSectionsEvents
    {
        /// <summary>
        /// Events arrive only through IDispatch, so the runtime matches each one by its DispId, not
        /// by its name or position; each number must agree with the server's type library.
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
    /// ComVisible(false) keeps these delegates out of COM registration and type export.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMCrossSectionsEvents_ClearedEventHandler();

    [ComVisible(false)]
    public delegate void IAxisVMCrossSectionsEvents_DeletedEventHandler([In()][MarshalAs(UnmanagedType.I4)] int Index);

    [ComVisible(false)]
    public delegate void IAxisVMCrossSectionsEvents_ErrorEventHandler([In()][MarshalAs(UnmanagedType.I4)] int Index, [In()][MarshalAs(UnmanagedType.I4)] int ErrorCode);
}
