/*
 * Declares a dispatch-only interface whose four members are called through IDispatch by DispId, so
 * their DispIds, not their declaration order, identify them; AfterDeleted receives its UIDs as a
 * VARIANT mapped to object.
 */
using System;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.InteropServices;
using Microsoft.Win32;

namespace AxisVM
{
    [ComImport()]
    [Guid("54316EA5-27F9-457F-8284-C44E9E00EF98")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMLinesEvents
    {
        [DispId(201)]
        void Cleared();

        [DispId(202)]
        void Deleted([In] int Index);

        [DispId(203)]
        void Error([In] int Index, [In] int ErrorCode);

        [DispId(204)]
        void AfterDeleted([In, MarshalAs(UnmanagedType.Struct)] object UIDs);
    }
}
