/*
 * Declares the managed COM interfaces for querying crack widths and for the Error callback of that
 * object. Single-surface queries take a surface ID and fill one RCrackWidths record, then describe
 * the governing combination in a string. The All… queries take no surface ID and return SAFEARRAYs
 * of records and strings. Queries are chosen by load case, load combination, envelope or critical
 * combination. The …2 forms report the governing case as IDs, a type or factors, and the
 * …BothSides forms report it as a string array. A dispatch-only events interface and a matching
 * delegate describe the Error callback, which carries an index and an error code.
 */
namespace AxisVM {
    using System.Runtime.InteropServices;
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// There is no InterfaceType attribute, so the interface is dual and members bind to vtable
    /// slots in declaration order. Moving a member would make early-bound calls reach the wrong
    /// method. Each int is the method's return value, because a failing HRESULT is raised as an
    /// exception.
    /// </summary>
    [ComImport]
    [Guid("537ABDF5-0C46-4510-9E22-7130242E57F1")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IAxisVMCrackWidth {
        /// <summary>
        /// CrackWidths is marshalled in and out, so the caller passes an initialised record that
        /// receives the result. Combination comes back as a BSTR, which the marshaller converts to
        /// a managed string. The by-combination form takes the same arguments with a combination ID
        /// in place of the load case ID.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        int GetCrackWidthsByLoadCaseId([In] int SurfaceId, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] [Out] ref RCrackWidths CrackWidths, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        int GetCrackWidthsByLoadCombinationId([In] int SurfaceId, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] [Out] ref RCrackWidths CrackWidths, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        /// <summary>
        /// The envelope and critical forms drop the load case and level and add a Component
        /// selector. The critical form also takes a CombinationType.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        int GetEnvelopeCrackWidths([In] int SurfaceId, [In] EAnalysisType AnalysisType, [In] ECrackWidth Component, [In] [Out] ref RCrackWidths CrackWidths, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        int GetCriticalCrackWidths([In] int SurfaceId, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] ECrackWidth Component, [In] [Out] ref RCrackWidths CrackWidths, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        /// <summary>
        /// Results arrive as two SAFEARRAYs. The marshaller converts the VT_RECORD elements using
        /// the RCrackWidths layout named in SafeArrayUserDefinedSubType, and the VT_BSTR elements
        /// become strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        int GetAllCrackWidthsByLoadCaseId([In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCrackWidths))] out Array CrackWidths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(207)]
        int GetAllCrackWidthsByLoadCombinationId([In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCrackWidths))] out Array CrackWidths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(208)]
        int GetAllEnvelopeCrackWidths([In] EAnalysisType AnalysisType, [In] ECrackWidth Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCrackWidths))] out Array CrackWidths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        int GetAllCriticalCrackWidths([In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] ECrackWidth Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCrackWidths))] out Array CrackWidths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        /// <summary>
        /// These forms take only a surface ID. They have no load case, level, analysis type or
        /// component argument, unlike the Get… methods that produce the same outputs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(217)]
        int CrackWidthsByLoadCaseId([In] int SurfaceId, [In] [Out] ref RCrackWidths CrackWidths, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(218)]
        int CrackWidthsByLoadCombinationId([In] int SurfaceId, [In] [Out] ref RCrackWidths CrackWidths, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(219)]
        int EnvelopeCrackWidths([In] int SurfaceId, [In] [Out] ref RCrackWidths CrackWidths, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]
        int CriticalCrackWidths([In] int SurfaceId, [In] [Out] ref RCrackWidths CrackWidths, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        /// <summary>
        /// This group takes no arguments at all and returns only the two SAFEARRAYs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(221)]
        int AllCrackWidthsByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCrackWidths))] out Array CrackWidths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(222)]
        int AllCrackWidthsByLoadCombinationId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCrackWidths))] out Array CrackWidths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(223)]
        int AllEnvelopeCrackWidths([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCrackWidths))] out Array CrackWidths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(224)]
        int AllCriticalCrackWidths([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCrackWidths))] out Array CrackWidths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        /// <summary>
        /// Instead of a combination string, this form reports the governing load case or
        /// combination ID and its load level as ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(228)]
        int GetEnvelopeCrackWidths2([In] int SurfaceId, [In] EAnalysisType AnalysisType, [In] ECrackWidth Component, [In] [Out] ref RCrackWidths CrackWidths, out int LoadCaseOrCombinationId, out int LoadLevel);
        /// <summary>
        /// Reports the governing combination as its type plus two SAFEARRAYs, one of doubles and
        /// one of ints. The marshaller turns both into managed Arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(229)]
        int GetCriticalCrackWidths2([In] int SurfaceId, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] ECrackWidth Component, [In] [Out] ref RCrackWidths CrackWidths, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadCaseIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(232)]
        int EnvelopeCrackWidths2([In] int SurfaceId, [In] [Out] ref RCrackWidths CrackWidths, out int LoadCaseOrCombinationId, out int LoadLevel);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(233)]
        int CriticalCrackWidths2([In] int SurfaceId, [In] [Out] ref RCrackWidths CrackWidths, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadCaseIds);
        /// <summary>
        /// This is the only member here without a crack-width output. It takes an ELongBoolean and
        /// returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(234)]
        int SetUserCreep([In] ELongBoolean Creep);
        /// <summary>
        /// The BothSides forms take no Component. Next to the in/out record, they return
        /// combination descriptions as a string SAFEARRAY even when a single surface is queried.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(237)]
        int GetEnvelopeCrackWidthsBothSides([In] int SurfaceId, [In] EAnalysisType AnalysisType, [In] [Out] ref RCrackWidths CrackWidths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(238)]
        int GetCriticalCrackWidthsBothSides([In] int SurfaceId, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] [Out] ref RCrackWidths CrackWidths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(239)]
        int GetAllEnvelopeCrackWidthsBothSides([In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCrackWidths))] out Array CrackWidths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(240)]
        int GetAllCriticalCrackWidthsBothSides([In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCrackWidths))] out Array CrackWidths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
    }

    /// <summary>
    /// This interface is declared dispatch-only, so Error is reached through IDispatch::Invoke by
    /// DispId 201 and not by vtable position.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("A6ACB54D-7E7D-4832-98D4-65D81A7B759C")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMCrackWidthEvents {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        void Error([In] int Index, [In] int ErrorCode);
    }

    /// <summary>
    /// ComVisible(false) keeps this delegate out of COM. Its parameters match Error, so a handler
    /// with this signature receives the same index and error code.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMCrackWidthEvents_ErrorEventHandler([In] int Index, [In] int ErrorCode);
}
