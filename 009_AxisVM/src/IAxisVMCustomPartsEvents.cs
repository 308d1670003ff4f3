/*
 * Declares the dispatch-only COM event interface for custom parts. Its single Error event carries
 * an index and an error code, and a delegate with matching parameters is declared beside it.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [ComImport()]
    [Guid("ABE6003B-4167-4049-A41D-191E3F9F37D1")]
    [InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMCustomPartsEvents
    {
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Error([In()][MarshalAs(UnmanagedType.I4)] int Index, [In()][MarshalAs(UnmanagedType.I4)] int ErrorCode);
    }

    /// <summary>
    /// ComVisible(false) hides this delegate from COM; its parameters mirror the Error event.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMCustomPartsEvents_ErrorEventHandler([In()][MarshalAs(UnmanagedType.I4)] int Index, [In()][MarshalAs(UnmanagedType.I4)] int ErrorCode);
}
