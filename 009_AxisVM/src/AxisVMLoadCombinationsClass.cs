/*
 * Wraps a COM load-combination collection, where a combination is described by a name, an
 * ECombinationType and two SAFEARRAYs: one of doubles (Factors) and one of ints (LoadCaseIds).
 * Combinations are then addressed by integer Index or found through a UID lookup. Each extern
 * member is forwarded by the runtime to the COM object, and get_/set_ pairs sharing a DispId form
 * indexed properties. Automatic generation takes a RLoadCombinationGenParameters record by
 * reference, with either a single int CombinationTypes value or, in the _V27 form, an int array.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Constructing the class activates the COM object by its Guid, and managed code receives
    /// events through the interface named in ComSourceInterfaces.
    /// </summary>
    [ComImport, ComSourceInterfaces("AxisVM.IAxisVMLoadCombinationsEvents\0\0"), ClassInterface(ClassInterfaceType.None), Guid("B9D459E7-3CCA-49B3-A106-9FB9FA1E18DA"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMLoadCombinationsClass : IAxisVMLoadCombinations, AxisVMLoadCombinations, IAxisVMLoadCombinationsEvents_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcb)]
        public virtual extern ECombinationType get_CombinationType([In] int Index);
        /// <summary>
        /// Factors marshal as a VT_R8 (double) SAFEARRAY and LoadCaseIds as a VT_I4 (int) one. Both
        /// are passed in only, so nothing the COM side does to them is copied back.
        /// </summary>
        [DispId(0xcc), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] ECombinationType CombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8), In] Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In] Array LoadCaseIds);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcd)]
        public virtual extern int Delete([In] int Index);
        /// <summary>
        /// Both arrays are out parameters built by the marshaller from the returned SAFEARRAYs, so
        /// any array the caller held before is replaced, not filled.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xce)]
        public virtual extern int GetCombination([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LoadCaseIds);
        [DispId(0xcf), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetCombination([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8), In] Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In] Array LoadCaseIds);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd0)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Comment([In] int Index);
        /// <summary>
        /// Shares DispId 0xd0 with get_Comment, forming one indexed Comment property; both
        /// directions marshal the text as a BSTR.
        /// </summary>
        [DispId(0xd0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Comment([In] int Index, [In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(0xd1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GenerateAutoCombinations([In] int CombinationTypes, [In] ELongBoolean ShowForms, [In, Out] ref RLoadCombinationGenParameters LoadCombinationGenParameters);
        /// <summary>
        /// Add_vb (DispId 210 = 0xd2) and SetCombination_vb take the same two arrays as Add and
        /// SetCombination, but by ref with In, Out. The caller's Array variables may therefore be
        /// changed when the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(210)]
        public virtual extern int Add_vb([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] ECombinationType CombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8), In, Out] ref Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array LoadCaseIds);
        [DispId(0xd3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetCombination_vb([In] int Index, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array LoadCaseIds);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd4)]
        public virtual extern int get_UID([In] int Index);
        [DispId(0xd5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_IndexOfUID([In] int UID);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd6)]
        public virtual extern int GetValidCombinationTypes([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array CombinationTypes);
        /// <summary>
        /// The _V27 form takes CombinationTypes as a VT_I4 SAFEARRAY instead of the single int that
        /// GenerateAutoCombinations takes. GetValidCombinationTypes returns an array of that same
        /// element type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd7)]
        public virtual extern int GenerateAutoCombinations_V27([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In] Array CombinationTypes, [In] ELongBoolean ShowForms, [In, Out] ref RLoadCombinationGenParameters LoadCombinationGenParameters);
        /// <summary>
        /// Count and get_Name use the decimal DispIds 216 and 217, which are 0xd8 and 0xd9 and
        /// follow on from 0xd7 above.
        /// </summary>
        [DispId(216)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(217)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Name([In] int Index);
    }
}
