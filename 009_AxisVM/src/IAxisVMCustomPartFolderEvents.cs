/*
 * Declares the dispatch-only COM event interface for custom part folders. Its single Error event
 * carries an index and an error code, and a delegate with matching parameters is declared beside
 * it.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [ComImport()]
    [Guid("E16AB503-AC5B-4D44-88E8-5D8866CF1A87")]
    [InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMCustomPartFolderEvents
    {
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Error([In()][MarshalAs(UnmanagedType.I4)] int Index, [In()][MarshalAs(UnmanagedType.I4)] int ErrorCode);
    }

    /// <summary>
    /// ComVisible(false) hides this delegate from COM; its parameters mirror the Error event one
    /// for one.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMCustomPartFolderEvents_ErrorEventHandler([In()][MarshalAs(UnmanagedType.I4)] int Index, [In()][MarshalAs(UnmanagedType.I4)] int ErrorCode);
}
