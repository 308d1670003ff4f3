using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// The runtime binds this interface by IID, so the Guid must match the interface in the type
    /// library exactly. InterfaceType is not set, so the interface is treated as dual. Early-bound
    /// calls use vtable slots in the order the methods are declared here. Late-bound calls go
    /// through IDispatch by DispId. Reordering, inserting or removing a method moves every later
    /// slot, so the wrong native method gets called even though each DispId still matches. The
    /// DispIds have gaps, so a slot cannot be worked out from them. No method carries PreserveSig.
    /// The runtime therefore checks each native HRESULT, throws a COMException on a failure code,
    /// and hands back the int as the [out, retval] value rather than the HRESULT itself.
    /// </summary>
    [Guid("C826CF3B-E315-467D-865A-15953603A9E9")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMStresses
    {
        /// <summary>
        /// Stress is passed [In, Out] by ref. The caller's record goes to the server and is copied
        /// back after the call, so on return its fields hold the server's values. Combination
        /// arrives as a BSTR, which the marshaler turns into a string and then frees. PosX is a
        /// plain double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(201)]
        int GetLineStressByLoadCaseId(int LineId, int SectionId, int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [In, Out] ref RLineStressValues Stress, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This has the same shape as the load-case read. It takes a combination id and LoadLevel
        /// instead of LoadLevelOrTimeStep.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(202)]
        int GetLineStressByLoadCombinationId(int LineId, int SectionId, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [In, Out] ref RLineStressValues Stress, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// There is no case or combination id here. MinMaxType and Component select what is read.
        /// To get ids instead of the Combination string, use GetEnvelopeLineStress2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(203)]
        int GetEnvelopeLineStress(int LineId, int SectionId, EMinMaxType MinMaxType, EAnalysisType AnalysisType, ELineStress Component, [In, Out] ref RLineStressValues Stress, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This adds CombinationType to the envelope inputs. GetCriticalLineStress2 returns the
        /// critical combination type, factors and load case ids in place of the string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(204)]
        int GetCriticalLineStress(int LineId, int SectionId, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, ELineStress Component, [In, Out] ref RLineStressValues Stress, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// Without SectionId this returns arrays. Stresses is a VT_RECORD SafeArray of
        /// RLineStressValues and PosX is a VT_R8 SafeArray. Record arrays are marshaled through the
        /// type library's record description, so RLineStressValues must keep the same field layout
        /// as that record. Both outputs are typed Array, so each element needs a cast to
        /// RLineStressValues or double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(205)]
        int GetLineStressesByLoadCaseId(int LineId, int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// This is the combination version of the per-line array read, and it has the same array
        /// marshaling rules.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(206)]
        int GetLineStressesByLoadCombinationId(int LineId, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// This is the envelope version of the per-line array read. Component and MinMaxType stand
        /// in for a case or combination id.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(207)]
        int GetEnvelopeLineStresses(int LineId, EMinMaxType MinMaxType, EAnalysisType AnalysisType, ELineStress Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// This is the critical version of the per-line array read. CombinationType is added to the
        /// envelope inputs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(208)]
        int GetCriticalLineStresses(int LineId, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, ELineStress Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// This reads every line at once, so it takes no LineId and adds SectionCounts, a VT_I4
        /// array, beside Stresses and PosX. The three come back as separate SafeArrays and the
        /// signature does not fix how their lengths relate. Check each length before indexing
        /// across them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(209)]
        int GetAllLineStressesByLoadCaseId(int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// This is the combination version of the all-lines read, and it returns the same three
        /// separate arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(210)]
        int GetAllLineStressesByLoadCombinationId(int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// This is the envelope version of the all-lines read, and it returns the same three
        /// separate arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(211)]
        int GetAllEnvelopeLineStresses(EMinMaxType MinMaxType, EAnalysisType AnalysisType, ELineStress Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// This is the critical version of the all-lines read, and it returns the same three
        /// separate arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(212)]
        int GetAllCriticalLineStresses(EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, ELineStress Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// ResultBlockInfo and Stresses come back as two record arrays. PosX is a single double
        /// here rather than an array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(213)]
        int GetLineStressesForResultBlocks(int LineId, int SectionId, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RResultBlockInfo))] out Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, out double PosX);

        /// <summary>
        /// A surface point is chosen by SurfaceVertexType with SurfaceVertexId, plus
        /// SurfaceStressPosition. Stress is [In, Out] by ref and is overwritten on return. Unlike
        /// the line reads, there is no PosX output.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(214)]
        int GetSurfaceStressByLoadCaseId(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [In, Out] ref RSurfaceStressValues Stress, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This is the combination version of the single-point surface read. It takes LoadLevel
        /// instead of LoadLevelOrTimeStep.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(215)]
        int GetSurfaceStressByLoadCombinationId(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [In, Out] ref RSurfaceStressValues Stress, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This is the envelope version of the single-point surface read. Use
        /// GetEnvelopeSurfaceStress2 to get ids instead of the string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(216)]
        int GetEnvelopeSurfaceStress(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, EMinMaxType MinMaxType, EAnalysisType AnalysisType, ESurfaceStress Component, [In, Out] ref RSurfaceStressValues Stress, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This is the critical version of the single-point surface read. GetCriticalSurfaceStress2
        /// returns factors and load case ids instead of the string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(217)]
        int GetCriticalSurfaceStress(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, ESurfaceStress Component, [In, Out] ref RSurfaceStressValues Stress, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// The values for one surface come back in a single RSurfaceStresses record passed [In,
        /// Out] by ref, not in a SafeArray. That is why no vertex arguments are taken.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(218)]
        int GetSurfaceStressesByLoadCaseId(int SurfaceId, int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [In, Out] ref RSurfaceStresses Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(219)]
        int GetSurfaceStressesByLoadCombinationId(int SurfaceId, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [In, Out] ref RSurfaceStresses Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(220)]
        int GetEnvelopeSurfaceStresses(int SurfaceId, EMinMaxType MinMaxType, EAnalysisType AnalysisType, ESurfaceStress Component, [In, Out] ref RSurfaceStresses Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(221)]
        int GetCriticalSurfaceStresses(int SurfaceId, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, ESurfaceStress Component, [In, Out] ref RSurfaceStresses Stresses);

        /// <summary>
        /// This returns a VT_RECORD SafeArray whose elements are RSurfaceStresses records. Unlike
        /// the all-lines reads, there is no SectionCounts array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(222)]
        int GetAllSurfaceStressesByLoadCaseId(int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceStresses))] out Array Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(223)]
        int GetAllSurfaceStressesByLoadCombinationId(int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceStresses))] out Array Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(224)]
        int GetAllEnvelopeSurfaceStresses(EMinMaxType MinMaxType, EAnalysisType AnalysisType, ESurfaceStress Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceStresses))] out Array Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(225)]
        int GetAllCriticalSurfaceStresses(EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, ESurfaceStress Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceStresses))] out Array Stresses);

        /// <summary>
        /// This returns two record arrays, ResultBlockInfo and RSurfaceStresses, with no vertex
        /// arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(226)]
        int GetSurfaceStressesForResultBlocks(int SurfaceId, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RResultBlockInfo))] out Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceStresses))] out Array Stresses);

        /// <summary>
        /// This is the single-point form of the result-block read. Its Stresses elements are
        /// RSurfaceStressValues, not RSurfaceStresses.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(227)]
        int GetSurfaceStressValuesForResultBlocks(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RResultBlockInfo))] out Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceStressValues))] out Array Stresses);

        /// <summary>
        /// Unlike GetLineStressByLoadCaseId, this takes no load case id, load level or analysis
        /// type. It returns the same record, PosX and Combination outputs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(236)]
        int LineStressByLoadCaseId(int LineId, int SectionId, [In, Out] ref RLineStressValues Stress, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This takes no combination id, load level or analysis type. Its outputs match the
        /// single-point line reads.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(237)]
        int LineStressByLoadCombinationId(int LineId, int SectionId, [In, Out] ref RLineStressValues Stress, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This takes no MinMaxType, analysis type or component. Its outputs match
        /// GetEnvelopeLineStress.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(238)]
        int EnvelopeLineStress(int LineId, int SectionId, [In, Out] ref RLineStressValues Stress, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This takes no MinMaxType, CombinationType, analysis type or component. Its outputs match
        /// GetCriticalLineStress.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(239)]
        int CriticalLineStress(int LineId, int SectionId, [In, Out] ref RLineStressValues Stress, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This is the parameterless counterpart of GetLineStressesByLoadCaseId, returning the same
        /// two arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(240)]
        int LineStressesByLoadCaseId(int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(241)]
        int LineStressesByLoadCombinationId(int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(242)]
        int EnvelopeLineStresses(int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(243)]
        int CriticalLineStresses(int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// This is the parameterless counterpart of the all-lines reads. SectionCounts, Stresses
        /// and PosX still come back as separate arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(244)]
        int AllLineStressesByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(245)]
        int AllLineStressesByLoadCombinationId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(246)]
        int AllEnvelopeLineStresses([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(247)]
        int AllCriticalLineStresses([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// This is the parameterless counterpart of GetLineStressesForResultBlocks, and PosX is a
        /// single double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(248)]
        int LineStressesForResultBlocks(int LineId, int SectionId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RResultBlockInfo))] out Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, out double PosX);

        /// <summary>
        /// This is the parameterless counterpart of the single-point surface read. It keeps the
        /// vertex and position arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(249)]
        int SurfaceStressByLoadCaseId(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, [In, Out] ref RSurfaceStressValues Stress, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(250)]
        int SurfaceStressByLoadCombinationId(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, [In, Out] ref RSurfaceStressValues Stress, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(251)]
        int EnvelopeSurfaceStress(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, [In, Out] ref RSurfaceStressValues Stress, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(252)]
        int CriticalSurfaceStress(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, [In, Out] ref RSurfaceStressValues Stress, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This is the parameterless counterpart of GetSurfaceStressesByLoadCaseId, using the same
        /// by-ref record.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(253)]
        int SurfaceStressesByLoadCaseId(int SurfaceId, [In, Out] ref RSurfaceStresses Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(254)]
        int SurfaceStressesByLoadCombinationId(int SurfaceId, [In, Out] ref RSurfaceStresses Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(255)]
        int EnvelopeSurfaceStresses(int SurfaceId, [In, Out] ref RSurfaceStresses Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(256)]
        int CriticalSurfaceStresses(int SurfaceId, [In, Out] ref RSurfaceStresses Stresses);

        /// <summary>
        /// This is the parameterless counterpart of the all-surfaces reads, returning
        /// RSurfaceStresses records.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(257)]
        int AllSurfaceStressesByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceStresses))] out Array Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(258)]
        int AllSurfaceStressesByLoadCombinationId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceStresses))] out Array Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(259)]
        int AllEnvelopeSurfaceStresses([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceStresses))] out Array Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(260)]
        int AllCriticalSurfaceStresses([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceStresses))] out Array Stresses);

        /// <summary>
        /// This is the parameterless counterpart of GetSurfaceStressesForResultBlocks.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(261)]
        int SurfaceStressesForResultBlocks(int SurfaceId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RResultBlockInfo))] out Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceStresses))] out Array Stresses);

        /// <summary>
        /// This is the parameterless counterpart of GetSurfaceStressValuesForResultBlocks.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(262)]
        int SurfaceStressValuesForResultBlocks(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RResultBlockInfo))] out Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceStressValues))] out Array Stresses);

        /// <summary>
        /// This returns LoadCaseOrCombinationId and LoadLevel as ints where GetEnvelopeLineStress
        /// returns a Combination string. It has its own DispId and slot, so the string version
        /// keeps its own.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(266)]
        int GetEnvelopeLineStress2(int LineId, int SectionId, EMinMaxType MinMaxType, EAnalysisType AnalysisType, ELineStress Component, [In, Out] ref RLineStressValues Stress, out double PosX, out int LoadCaseOrCombinationId, out int LoadLevel);

        /// <summary>
        /// Instead of a Combination string, this returns CriticalCombinationType and two separate
        /// SafeArrays: Factors of doubles and LoadCaseIds of ints. The signature does not tie their
        /// lengths together, so compare them before pairing elements by index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(267)]
        int GetCriticalLineStress2(int LineId, int SectionId, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, ELineStress Component, [In, Out] ref RLineStressValues Stress, out double PosX, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadCaseIds);

        /// <summary>
        /// This is the surface counterpart of GetEnvelopeLineStress2. It returns ids instead of a
        /// Combination string and has no PosX output.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(270)]
        int GetEnvelopeSurfaceStress2(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, EMinMaxType MinMaxType, EAnalysisType AnalysisType, ESurfaceStress Component, [In, Out] ref RSurfaceStressValues Stress, out int LoadCaseOrCombinationId, out int LoadLevel);

        /// <summary>
        /// This is the surface counterpart of GetCriticalLineStress2. CriticalCombinationType,
        /// Factors and LoadCaseIds replace the Combination string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(271)]
        int GetCriticalSurfaceStress2(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, ESurfaceStress Component, [In, Out] ref RSurfaceStressValues Stress, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadCaseIds);

        /// <summary>
        /// This is the parameterless counterpart of GetEnvelopeLineStress2. It returns ids instead
        /// of a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(274)]
        int EnvelopeLineStress2(int LineId, int SectionId, [In, Out] ref RLineStressValues Stress, out double PosX, out int LoadCaseOrCombinationId, out int LoadLevel);

        /// <summary>
        /// This is the parameterless counterpart of GetCriticalLineStress2. Factors and LoadCaseIds
        /// are separate arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(275)]
        int CriticalLineStress2(int LineId, int SectionId, [In, Out] ref RLineStressValues Stress, out double PosX, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadCaseIds);

        /// <summary>
        /// This is the parameterless counterpart of GetEnvelopeSurfaceStress2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(278)]
        int EnvelopeSurfaceStress2(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, [In, Out] ref RSurfaceStressValues Stress, out int LoadCaseOrCombinationId, out int LoadLevel);

        /// <summary>
        /// This is the parameterless counterpart of GetCriticalSurfaceStress2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(279)]
        int CriticalSurfaceStress2(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, ESurfaceStressPosition SurfaceStressPosition, [In, Out] ref RSurfaceStressValues Stress, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadCaseIds);

        /// <summary>
        /// Member reads reuse RLineStressValues and a PosX array like the line reads, but they are
        /// keyed by MemberID.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(280)]
        int GetMemberStressesByLoadCaseId(int MemberID, int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(281)]
        int GetMemberStressesByLoadCombinationId(int MemberID, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// Unlike GetEnvelopeLineStresses, this takes an EnvelopeUID as well as MinMaxType and
        /// Component.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(282)]
        int GetEnvelopeMemberStresses(int MemberID, int EnvelopeUID, EMinMaxType MinMaxType, EAnalysisType AnalysisType, ELineStress Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// This takes no EnvelopeUID. CombinationType selects what is read, together with
        /// MinMaxType and Component.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(283)]
        int GetCriticalMemberStresses(int MemberID, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, ELineStress Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// XLAM reads use their own record types and take no SurfaceStressPosition, unlike the
        /// plain surface reads.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(285)]
        int GetXLAMSurfaceStressByLoadCaseId(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [In, Out] ref RXLAMSurfaceStressValues Stress, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(286)]
        int GetXLAMSurfaceStressByLoadCombinationId(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [In, Out] ref RXLAMSurfaceStressValues Stress, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// The naming here runs the other way from lines and surfaces. This form returns
        /// LoadCaseOrCombinationId and LoadLevel, and GetEnvelopeXLAMSurfaceStress2 returns the
        /// Combination string. Check which form a caller needs before swapping one for the other.
        /// It also takes EnvelopeUID, which the line and surface envelope reads do not.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(287)]
        int GetEnvelopeXLAMSurfaceStress(int SurfaceId, int EnvelopeUID, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, EMinMaxType MinMaxType, EAnalysisType AnalysisType, EXLAMSurfaceStress Component, [In, Out] ref RXLAMSurfaceStressValues Stress, out int LoadCaseOrCombinationId, out int LoadLevel);

        /// <summary>
        /// This form returns CriticalCombinationType with the Factors and LoadCaseIds arrays, and
        /// GetCriticalXLAMSurfaceStress2 returns only a Combination string. That is the reverse of
        /// the line and surface naming.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(288)]
        int GetCriticalXLAMSurfaceStress(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, EXLAMSurfaceStress Component, [In, Out] ref RXLAMSurfaceStressValues Stress, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadCaseIds);

        /// <summary>
        /// All values for one XLAM surface come back in one RXLAMSurfaceStresses record passed [In,
        /// Out] by ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(289)]
        int GetXLAMSurfaceStressesByLoadCaseId(int SurfaceId, int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [In, Out] ref RXLAMSurfaceStresses Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(290)]
        int GetXLAMSurfaceStressesByLoadCombinationId(int SurfaceId, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [In, Out] ref RXLAMSurfaceStresses Stresses);

        /// <summary>
        /// The envelope form takes EnvelopeUID. The critical form after it does not.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(291)]
        int GetEnvelopeXLAMSurfaceStresses(int SurfaceId, int EnvelopeUID, EMinMaxType MinMaxType, EAnalysisType AnalysisType, EXLAMSurfaceStress Component, [In, Out] ref RXLAMSurfaceStresses Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(292)]
        int GetCriticalXLAMSurfaceStresses(int SurfaceId, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, EXLAMSurfaceStress Component, [In, Out] ref RXLAMSurfaceStresses Stresses);

        /// <summary>
        /// This returns ResultBlockInfo and RXLAMSurfaceStresses as two record arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(293)]
        int GetXLAMSurfaceStressesForResultBlocks(int SurfaceId, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RResultBlockInfo))] out Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RXLAMSurfaceStresses))] out Array Stresses);

        /// <summary>
        /// This is the single-point form. Its Stresses elements are RXLAMSurfaceStressValues, and
        /// it takes no SurfaceStressPosition.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(294)]
        int GetXLAMSurfaceStressValuesForResultBlocks(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RResultBlockInfo))] out Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RXLAMSurfaceStressValues))] out Array Stresses);

        /// <summary>
        /// Efficiency reads mirror the XLAM stress reads but fill RXLAMSurfaceEfficiencyValues,
        /// which is passed [In, Out] by ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(295)]
        int GetXLAMSurfaceEfficiencyByLoadCaseId(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [In, Out] ref RXLAMSurfaceEfficiencyValues Efficiency, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(296)]
        int GetXLAMSurfaceEfficiencyByLoadCombinationId(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [In, Out] ref RXLAMSurfaceEfficiencyValues Efficiency, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// Like GetEnvelopeXLAMSurfaceStress, this returns ids. GetEnvelopeXLAMSurfaceEfficiency2
        /// returns the Combination string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(297)]
        int GetEnvelopeXLAMSurfaceEfficiency(int SurfaceId, int EnvelopeUID, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, EMinMaxType MinMaxType, EAnalysisType AnalysisType, EXLAMSurfaceEfficiency Component, [In, Out] ref RXLAMSurfaceEfficiencyValues Efficiency, out int LoadCaseOrCombinationId, out int LoadLevel);

        /// <summary>
        /// This returns CriticalCombinationType with separate Factors and LoadCaseIds arrays.
        /// GetCriticalXLAMSurfaceEfficiency2 returns a string instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(304)]
        int GetCriticalXLAMSurfaceEfficiency(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, EXLAMSurfaceEfficiency Component, [In, Out] ref RXLAMSurfaceEfficiencyValues Efficiency, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadCaseIds);

        /// <summary>
        /// One RXLAMSurfaceEfficiencies record per surface call is passed [In, Out] by ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(305)]
        int GetXLAMSurfaceEfficienciesByLoadCaseId(int SurfaceId, int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [In, Out] ref RXLAMSurfaceEfficiencies Efficiencies);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(306)]
        int GetXLAMSurfaceEfficienciesByLoadCombinationId(int SurfaceId, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [In, Out] ref RXLAMSurfaceEfficiencies Efficiencies);

        /// <summary>
        /// The envelope form takes EnvelopeUID. The critical form after it does not.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(307)]
        int GetEnvelopeXLAMSurfaceEfficiencies(int SurfaceId, int EnvelopeUID, EMinMaxType MinMaxType, EAnalysisType AnalysisType, EXLAMSurfaceEfficiency Component, [In, Out] ref RXLAMSurfaceEfficiencies Efficiencies);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(308)]
        int GetCriticalXLAMSurfaceEfficiencies(int SurfaceId, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, EXLAMSurfaceEfficiency Component, [In, Out] ref RXLAMSurfaceEfficiencies Efficiencies);

        /// <summary>
        /// FileName is [In] only, so the BSTR goes to the server and nothing is written back into
        /// the string. Width and Height are ints and Position is a double. This signature gives no
        /// units for them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(309)]
        int SaveMemberStressesToMetaFileByLoadCaseID([In, MarshalAs(UnmanagedType.BStr)] string FileName, int MemberID, int StressPointID, int LoadCaseId, int LoadLevel, EAnalysisType AnalysisType, int Width, int Height, double Position, EWindowColourMode ColourMode);

        /// <summary>
        /// This is the combination version of the metafile save. FileName is again [In] only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(310)]
        int SaveMemberStressesToMetaFileByLoadCombinationID([In, MarshalAs(UnmanagedType.BStr)] string FileName, int MemberID, int StressPointID, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, int Width, int Height, double Position, EWindowColourMode ColourMode);

        /// <summary>
        /// EnvelopeOnly is an ELongBoolean enum, not a .NET bool, so pass one of that enum's
        /// members. The same applies to SaveCriticalMemberStressesToMetaFile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(311)]
        int SaveEnvelopeMemberStressesToMetaFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, int MemberID, int EnvelopeUID, EAnalysisType AnalysisType, int Width, int Height, ELongBoolean EnvelopeOnly, double Position, EWindowColourMode ColourMode);

        /// <summary>
        /// CombinationType replaces the EnvelopeUID taken by SaveEnvelopeMemberStressesToMetaFile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(312)]
        int SaveCriticalMemberStressesToMetaFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, int MemberID, ECombinationType CombinationType, EAnalysisType AnalysisType, int Width, int Height, ELongBoolean EnvelopeOnly, double Position, EWindowColourMode ColourMode);

        /// <summary>
        /// Creep is an ELongBoolean, not a .NET bool, so only that enum's members should be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(313)]
        int SetUserCreep(ELongBoolean Creep);

        /// <summary>
        /// This is the member counterpart of GetAllLineStressesByLoadCaseId, returning three
        /// separate arrays that include SectionCounts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(316)]
        int GetAllMemberStressesByLoadCaseId(int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(317)]
        int GetAllMemberStressesByLoadCombinationId(int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Stresses, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// Unlike GetEnvelopeMemberStresses, this takes no EnvelopeUID. The record array is the
        /// fifth argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(318)]
        int GetAllEnvelopeMemberStresses(EMinMaxType MinMaxType, EAnalysisType AnalysisType, ELineStress Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Forces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// This takes no EnvelopeUID. CombinationType, MinMaxType and Component select the values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(319)]
        int GetAllCriticalMemberStresses(EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, ELineStress Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStressValues))] out Array Forces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array PosX);

        /// <summary>
        /// This returns the Combination string. GetEnvelopeXLAMSurfaceStress returns the ids.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(321)]
        int GetEnvelopeXLAMSurfaceStress2(int SurfaceId, int EnvelopeUID, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, EMinMaxType MinMaxType, EAnalysisType AnalysisType, EXLAMSurfaceStress Component, [In, Out] ref RXLAMSurfaceStressValues Stress, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This returns only a Combination string. Factors and LoadCaseIds come from
        /// GetCriticalXLAMSurfaceStress.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(322)]
        int GetCriticalXLAMSurfaceStress2(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, EXLAMSurfaceStress Component, [In, Out] ref RXLAMSurfaceStressValues Stress, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This returns the Combination string. GetEnvelopeXLAMSurfaceEfficiency returns the ids.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(323)]
        int GetEnvelopeXLAMSurfaceEfficiency2(int SurfaceId, int EnvelopeUID, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, EMinMaxType MinMaxType, EAnalysisType AnalysisType, EXLAMSurfaceEfficiency Component, [In, Out] ref RXLAMSurfaceEfficiencyValues Efficiency, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This returns only a Combination string, with no factors or load case ids.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(324)]
        int GetCriticalXLAMSurfaceEfficiency2(int SurfaceId, ESurfaceVertexType SurfaceVertexType, int SurfaceVertexId, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, EXLAMSurfaceEfficiency Component, [In, Out] ref RXLAMSurfaceEfficiencyValues Efficiency, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// This returns a VT_RECORD SafeArray of RXLAMSurfaceStresses, with no SectionCounts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(325)]
        int GetAllXLAMSurfaceStressesByLoadCaseId(int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RXLAMSurfaceStresses))] out Array Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(326)]
        int GetAllXLAMSurfaceStressesByLoadCombinationId(int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RXLAMSurfaceStresses))] out Array Stresses);

        /// <summary>
        /// In the all-XLAM reads, the envelope forms take EnvelopeUID and the critical forms do
        /// not.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(327)]
        int GetAllEnvelopeXLAMSurfaceStresses(int EnvelopeUID, EMinMaxType MinMaxType, EAnalysisType AnalysisType, EXLAMSurfaceStress Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RXLAMSurfaceStresses))] out Array Stresses);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(328)]
        int GetAllCriticalXLAMSurfaceStresses(EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, EXLAMSurfaceStress Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RXLAMSurfaceStresses))] out Array Stresses);

        /// <summary>
        /// This returns a VT_RECORD SafeArray of RXLAMSurfaceEfficiencies, with no SectionCounts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(329)]
        int GetAllXLAMSurfaceEfficienciesByLoadCaseId(int LoadCaseId, int LoadLevelOrTimeStep, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RXLAMSurfaceEfficiencies))] out Array Efficiencies);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(330)]
        int GetAllXLAMSurfaceEfficienciesByLoadCombinationId(int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RXLAMSurfaceEfficiencies))] out Array Efficiencies);

        /// <summary>
        /// EnvelopeUID is required here. The critical form after it takes CombinationType instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(331)]
        int GetAllEnvelopeXLAMSurfaceEfficiencies(int EnvelopeUID, EMinMaxType MinMaxType, EAnalysisType AnalysisType, EXLAMSurfaceEfficiency Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RXLAMSurfaceEfficiencies))] out Array Efficiencies);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(332)]
        int GetAllCriticalXLAMSurfaceEfficiencies(EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, EXLAMSurfaceEfficiency Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RXLAMSurfaceEfficiencies))] out Array Efficiencies);
    }
}
