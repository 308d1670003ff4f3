/*
 * Declares the COM dual interface for a collection of RLine3d records, which callers add, read,
 * overwrite and delete by index.
 */
using System;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.InteropServices;
using Microsoft.Win32;

namespace AxisVM
{
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("F64A4012-4AC9-4DE3-BF36-352868955FD7")]
    public interface IAxisVMLines3d
    {
        [DispId(203)]
        int Add([In, Out] ref RLine3d Item);

        [DispId(204)]
        int Delete([In] int Index);

        /// <summary>
        /// Clear returns nothing here, unlike the int-returning Clear on the lines collection.
        /// </summary>
        [DispId(205)]
        void Clear();

        [DispId(206)]
        int GetItem([In] int Index, [In, Out] ref RLine3d Value);

        [DispId(207)]
        int SetItem([In] int Index, [In, Out] ref RLine3d Value);

        /// <summary>
        /// Coords is a SAFEARRAY of RPoint3d records, so pass an RPoint3d[].
        /// </summary>
        [DispId(208)]
        int StraightLines([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RPoint3d))] Array Coords);
        [DispId(209)]
        int Count { get; }
    }
}
