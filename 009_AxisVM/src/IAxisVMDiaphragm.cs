/*
 * Declares the dual COM interface for the model's diaphragms, each addressed by Index and built
 * from a set of line ids together with a dof integer. Diaphragms are created from the selected
 * lines or from an array of line ids. They are read back as line ids and dof, trimmed by removing
 * lines, and deleted one at a time or all at once.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [ComImport()]
    [Guid("55424BC4-3DCD-461A-8A4C-E59FA0C0C7B7")]
    [TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMDiaphragm
    {
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        AxisVMModel get_Owner();
        [DispId(100)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        StringConstants get_Strings();
        [DispId(102)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_Count();
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Clear();
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Delete([In()][MarshalAs(UnmanagedType.I4)] int Index);
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddSelectedLines([In()] int dof);
        /// <summary>
        /// Add takes LineIds as an input SAFEARRAY of 4-byte integers passed by value, while Add_vb
        /// passes the same kind of array by reference, in and out.
        /// </summary>
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add([In()] int dof, [In()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] System.Array LineIds);
        /// <summary>
        /// LineIds is an out parameter, so the server allocates the returned array and any value
        /// the caller held is not passed in.
        /// </summary>
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetLines([In()][MarshalAs(UnmanagedType.I4)] int Index, [Out()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out System.Array LineIds);
        /// <summary>
        /// dof comes back through an out int, separate from the int the method returns.
        /// </summary>
        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetDOF([In()][MarshalAs(UnmanagedType.I4)] int Index, out int dof);
        [DispId(208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int RemoveLinesFromDiaphragm([In()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] System.Array LineIds);
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add_vb([In()] int dof, [In()][Out()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref System.Array LineIds);
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int RemoveLinesFromDiaphragm_vb([In()][Out()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref System.Array LineIds);
    }
}
