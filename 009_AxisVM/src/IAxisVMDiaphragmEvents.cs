/*
 * Declares the dispatch-only COM event interface for diaphragms. Its single Error event, carrying
 * an index and an error code, has a delegate with matching parameters declared beside it.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [ComImport()]
    [Guid("6F3E8975-56CA-4586-B5CB-487ACDF6FE3C")]
    [InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMDiaphragmEvents
    {
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Error([In()][MarshalAs(UnmanagedType.I4)] int Index, [In()][MarshalAs(UnmanagedType.I4)] int ErrorCode);
    }

    /// <summary>
    /// ComVisible(false) hides this delegate from COM; its parameters mirror the Error event.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMDiaphragmEvents_ErrorEventHandler([In()][MarshalAs(UnmanagedType.I4)] int Index, [In()][MarshalAs(UnmanagedType.I4)] int ErrorCode);
}
