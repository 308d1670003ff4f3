/*
 * Declares the dual COM interface for dimension lines and text boxes in the model. New entries are
 * added from text plus a parameter struct passed by reference. Existing entries are then addressed
 * by Index to read or write their parameters as byte arrays, read or replace their text, or delete
 * them.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [ComImport()]
    [Guid("89A90011-2849-4003-896E-0A3FA718E2E2")]
    [TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMDimensions
    {
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        AxisVMModel get_Owner();
        [DispId(100)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        StringConstants get_Strings();
        [DispId(101)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_Count();
        /// <summary>
        /// The parameter struct is passed by reference in and out, so the server may write values
        /// back into the caller's struct.
        /// </summary>
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddDimensionLine([In()][MarshalAs(UnmanagedType.BStr)] string Text, [In()][Out()] ref RDimensionLineParameters DimensionLineParameters);
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddTextBox([In()][MarshalAs(UnmanagedType.BStr)] string Text, [In()][Out()] ref RTextBoxParameters TextBoxParameters);
        /// <summary>
        /// Params comes back as an out SAFEARRAY of unsigned bytes that the server allocates, and
        /// SetParams takes an array of the same element type by value.
        /// </summary>
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetParams([In()][MarshalAs(UnmanagedType.I4)] int Index, [Out()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] out System.Array Params);
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetParams([In()][MarshalAs(UnmanagedType.I4)] int Index, [In()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] System.Array Params);
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetText([In()][MarshalAs(UnmanagedType.I4)] int Index, [Out()][MarshalAs(UnmanagedType.BStr)] out string Text);
        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetText([In()][MarshalAs(UnmanagedType.I4)] int Index, [In()][MarshalAs(UnmanagedType.BStr)] string Text);
        [DispId(208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Delete([In()][MarshalAs(UnmanagedType.I4)] int Index);
    }
}
