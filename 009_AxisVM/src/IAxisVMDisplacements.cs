/*
 * Declares a dual COM interface that .NET code uses to read displacement results for nodes, lines,
 * members and virtual beams or strips from the host application, and to have member or virtual
 * beam/strip displacement diagrams written to metafiles. Every call crosses the runtime's COM
 * marshaller. Scalars and enums go in by value, single results come back in an RDisplacementValues
 * struct passed by ref, and text comes back as strings converted from BSTRs. Bulk results come
 * back as SAFEARRAYs surfaced as System.Array. Results are selected in four ways: by load case id,
 * by load combination id, as an envelope, or as a critical combination. The Get-prefixed methods
 * take those selectors as arguments, while the unprefixed counterparts take only element ids.
 */
namespace AxisVM {
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;


    /// <summary>
    /// The Guid must match the server's interface id, because the runtime casts a COM object to
    /// this interface by querying for exactly this id. FDual means calls may go through the vtable
    /// or through IDispatch, so both the declaration order of the members and their DispId values
    /// have to stay as they are. Reordering, inserting or deleting a member shifts the vtable slots
    /// and makes early-bound calls land on the wrong server method. Because the interface is
    /// ComImport without PreserveSig, each int return is the COM method's retval, and a failing
    /// HRESULT is thrown as a COMException rather than returned.
    /// </summary>
    [Guid("6631EAC5-284F-4A62-B13B-370B58825E10")]
    [TypeLibType((System.Int16)((TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)))]
    [ComImport()]
    public interface IAxisVMDisplacements {
        
        /// <summary>
        /// Reads one node's displacement for one load case at the given load level, mode shape or
        /// time step index. AnalysisType picks the analysis whose results are read, and
        /// WithReinforcement is passed through as an ELongBoolean flag. Displacement is [In, Out]
        /// by ref, so C# requires the caller's struct to be assigned before the call, and the
        /// marshaller copies the returned record back over it. Combination is filled from a BSTR
        /// that the marshaller converts to a managed string and frees.
        /// </summary>
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetNodalDisplacementByLoadCaseId([In()] int NodeId, [In()] int LoadCaseId, [In()] int LoadLevelOrModeShapeOrTimeStep, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] [Out()] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Same signature as the load-case read except that the id names a load combination and the
        /// third argument is named LoadLevelOrModeShape. It can be swapped in for the load-case
        /// call without changing how Displacement and Combination are handled.
        /// </summary>
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetNodalDisplacementByLoadCombinationId([In()] int NodeId, [In()] int LoadCombinationId, [In()] int LoadLevelOrModeShape, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] [Out()] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Takes no case or combination id. MinMaxType and the EDisplacement Component choose which
        /// extreme of the envelope is read for the node. The result struct and the Combination
        /// string come back exactly as in the per-case read.
        /// </summary>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetEnvelopeNodalDisplacement([In()] int NodeId, [In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [In()] [Out()] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Extends the envelope signature with an ECombinationType argument placed before
        /// AnalysisType. Because every argument here has a distinct enum type, swapping two of them
        /// fails to compile instead of silently sending the wrong value.
        /// </summary>
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetCriticalNodalDisplacement([In()] int NodeId, [In()] EMinMaxType MinMaxType, [In()] ECombinationType CombinationType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [In()] [Out()] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Bulk form of the single-node load-case read: one call returns a SAFEARRAY of
        /// RDisplacementValues records instead of one call per node. It surfaces as System.Array,
        /// so callers cast the elements or use GetValue. No node ids come back with it, so tying an
        /// element to a node relies on an ordering this signature does not state.
        /// </summary>
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllNodalDisplacementsByLoadCaseId([In()] int LoadCaseId, [In()] int LoadLevelOrModeShapeOrTimeStep, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements);
        
        /// <summary>
        /// Combination-id counterpart of the bulk node read. It takes the same LoadLevelOrModeShape
        /// argument as the single-node combination read, and its out array must be cast the same
        /// way.
        /// </summary>
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllNodalDisplacementsByLoadCombinationId([In()] int LoadCombinationId, [In()] int LoadLevelOrModeShape, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements);
        
        /// <summary>
        /// Bulk envelope read over the nodes. It takes MinMaxType, AnalysisType, WithReinforcement
        /// and Component in the same order as the single-node envelope read, minus the NodeId.
        /// Per-node Combination strings have no counterpart here, so the source combination is not
        /// reported.
        /// </summary>
        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllEnvelopeNodalDisplacements([In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements);
        
        /// <summary>
        /// Bulk critical-combination read over the nodes. As in the envelope bulk read, only
        /// displacement records come back, with no per-node combination text.
        /// </summary>
        [DispId(208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllCriticalNodalDisplacements([In()] EMinMaxType MinMaxType, [In()] ECombinationType CombinationType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements);
        
        /// <summary>
        /// Returns two separate SAFEARRAYs for one node: RResultBlockInfo records and
        /// RDisplacementValues records. The marshaller sizes each independently, so check both
        /// lengths before pairing them by index.
        /// </summary>
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetNodalDisplacementsForResultBlocks([In()] int NodeId, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RResultBlockInfo))] out System.Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements);
        
        /// <summary>
        /// Reads one line section's displacement for one load case. LineId and SectionId together
        /// select the point. PosX is an out double that is always assigned on a successful return,
        /// giving the section's position as a plain number next to the struct.
        /// </summary>
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetLineDisplacementByLoadCaseId([In()] int LineId, [In()] int SectionId, [In()] int LoadCaseId, [In()] int LoadLevelOrTimeStep, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] [Out()] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Combination-id counterpart of the line-section read; its fourth argument is named
        /// LoadLevel only. Otherwise it has the same ref struct, PosX and Combination handling.
        /// </summary>
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetLineDisplacementByLoadCombinationId([In()] int LineId, [In()] int SectionId, [In()] int LoadCombinationId, [In()] int LoadLevel, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] [Out()] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Envelope read for a single line section. MinMaxType and Component replace the case or
        /// combination id, and PosX and Combination are reported as in the per-case form.
        /// </summary>
        [DispId(213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetEnvelopeLineDisplacement([In()] int LineId, [In()] int SectionId, [In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [In()] [Out()] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Critical-combination read for a single line section. It adds ECombinationType ahead of
        /// AnalysisType, with results returned the same way as the envelope form.
        /// </summary>
        [DispId(214)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetCriticalLineDisplacement([In()] int LineId, [In()] int SectionId, [In()] EMinMaxType MinMaxType, [In()] ECombinationType CombinationType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [In()] [Out()] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Returns every section of one line for a load case, without SectionId. Displacements and
        /// PosX are separate SAFEARRAYs (records and VT_R8 doubles), so callers cast elements
        /// accordingly and compare both lengths before using one index into both.
        /// </summary>
        [DispId(215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetLineDisplacementsByLoadCaseId([In()] int LineId, [In()] int LoadCaseId, [In()] int LoadLevelOrTimeStep, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Combination-id version of the whole-line read. It has the same pair of out arrays, and
        /// the same need to check their lengths before pairing elements.
        /// </summary>
        [DispId(216)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetLineDisplacementsByLoadCombinationId([In()] int LineId, [In()] int LoadCombinationId, [In()] int LoadLevel, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Whole-line envelope read. It returns the same two arrays but no per-section combination
        /// names, unlike the single-section envelope read.
        /// </summary>
        [DispId(217)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetEnvelopeLineDisplacements([In()] int LineId, [In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Whole-line critical read. The argument order matches the single-section critical read
        /// with SectionId dropped.
        /// </summary>
        [DispId(218)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetCriticalLineDisplacements([In()] int LineId, [In()] EMinMaxType MinMaxType, [In()] ECombinationType CombinationType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Reads every line at once and adds a VT_I4 SectionCounts array, surfaced as int elements,
        /// beside the record and double arrays. A caller that splits Displacements and PosX by the
        /// counts should check the sums first. For example, counts {3, 2} need at least 5 elements
        /// in each of the other two arrays before runs of 3 and 2 are taken.
        /// </summary>
        [DispId(219)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllLineDisplacementsByLoadCaseId([In()] int LoadCaseId, [In()] int LoadLevelOrTimeStep, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Combination-id counterpart of the all-lines read. Its three out arrays need the same
        /// length checks before the counts are applied.
        /// </summary>
        [DispId(220)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllLineDisplacementsByLoadCombinationId([In()] int LoadCombinationId, [In()] int LoadLevel, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Envelope over all lines. It returns the same three arrays as the per-case all-lines
        /// read, selected by MinMaxType and Component.
        /// </summary>
        [DispId(221)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllEnvelopeLineDisplacements([In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Critical combination over all lines. ECombinationType sits between MinMaxType and
        /// AnalysisType, as in the other critical reads.
        /// </summary>
        [DispId(222)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllCriticalLineDisplacements([In()] EMinMaxType MinMaxType, [In()] ECombinationType CombinationType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Result-block read for one line section. Unlike the whole-line reads, PosX here is a
        /// single out double rather than an array, because only one section is named.
        /// </summary>
        [DispId(223)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetLineDisplacementsForResultBlocks([In()] int LineId, [In()] int SectionId, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RResultBlockInfo))] out System.Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, out double PosX);
        
        /// <summary>
        /// Takes only the node id. None of the load case, level, analysis type or reinforcement
        /// arguments of GetNodalDisplacementByLoadCaseId appear, so nothing in this signature
        /// chooses which results are read. The ref struct must still be assigned before the call.
        /// </summary>
        [DispId(232)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int NodalDisplacementByLoadCaseId([In()] int NodeId, [In()] [Out()] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Id-only counterpart of GetNodalDisplacementByLoadCombinationId. It has the same output
        /// pair: a struct overwritten in place and a converted BSTR.
        /// </summary>
        [DispId(233)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int NodalDisplacementByLoadCombinationId([In()] int NodeId, [In()] [Out()] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Id-only envelope node read. MinMaxType and Component are not arguments here.
        /// </summary>
        [DispId(234)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EnvelopeNodalDisplacement([In()] int NodeId, [In()] [Out()] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Id-only critical node read. It has no ECombinationType argument, unlike
        /// GetCriticalNodalDisplacement.
        /// </summary>
        [DispId(235)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CriticalNodalDisplacement([In()] int NodeId, [In()] [Out()] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Takes no arguments besides the out array. It is the parameterless counterpart of
        /// GetAllNodalDisplacementsByLoadCaseId.
        /// </summary>
        [DispId(236)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AllNodalDisplacementsByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements);
        
        /// <summary>
        /// Parameterless counterpart of GetAllNodalDisplacementsByLoadCombinationId.
        /// </summary>
        [DispId(237)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AllNodalDisplacementsByLoadCombinationId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements);
        
        /// <summary>
        /// Parameterless counterpart of GetAllEnvelopeNodalDisplacements.
        /// </summary>
        [DispId(238)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AllEnvelopeNodalDisplacements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements);
        
        /// <summary>
        /// Parameterless counterpart of GetAllCriticalNodalDisplacements.
        /// </summary>
        [DispId(239)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AllCriticalNodalDisplacements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements);
        
        /// <summary>
        /// Result-block read for a node without analysis-type or reinforcement arguments. It
        /// returns the same pair of independently sized arrays.
        /// </summary>
        [DispId(240)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int NodalDisplacementsForResultBlocks([In()] int NodeId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RResultBlockInfo))] out System.Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements);
        
        /// <summary>
        /// Line-section read taking only LineId and SectionId. The struct, PosX and Combination
        /// come back as in GetLineDisplacementByLoadCaseId.
        /// </summary>
        [DispId(241)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int LineDisplacementByLoadCaseId([In()] int LineId, [In()] int SectionId, [In()] [Out()] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Id-only counterpart of the combination line-section read.
        /// </summary>
        [DispId(242)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int LineDisplacementByLoadCombinationId([In()] int LineId, [In()] int SectionId, [In()] [Out()] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Id-only counterpart of the envelope line-section read.
        /// </summary>
        [DispId(243)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EnvelopeLineDisplacement([In()] int LineId, [In()] int SectionId, [In()] [Out()] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Id-only counterpart of the critical line-section read.
        /// </summary>
        [DispId(244)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CriticalLineDisplacement([In()] int LineId, [In()] int SectionId, [In()] [Out()] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Whole-line read taking only LineId. It returns parallel Displacements and PosX arrays
        /// whose lengths should be compared before indexing.
        /// </summary>
        [DispId(245)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int LineDisplacementsByLoadCaseId([In()] int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Id-only counterpart of GetLineDisplacementsByLoadCombinationId.
        /// </summary>
        [DispId(246)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int LineDisplacementsByLoadCombinationId([In()] int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Id-only counterpart of GetEnvelopeLineDisplacements.
        /// </summary>
        [DispId(247)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EnvelopeLineDisplacements([In()] int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Id-only counterpart of GetCriticalLineDisplacements.
        /// </summary>
        [DispId(248)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CriticalLineDisplacements([In()] int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Parameterless all-lines read. It returns SectionCounts, Displacements and PosX, which
        /// are split the same way as in the Get form.
        /// </summary>
        [DispId(249)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AllLineDisplacementsByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Parameterless counterpart of GetAllLineDisplacementsByLoadCombinationId.
        /// </summary>
        [DispId(250)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AllLineDisplacementsByLoadCombinationId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Parameterless counterpart of GetAllEnvelopeLineDisplacements.
        /// </summary>
        [DispId(251)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AllEnvelopeLineDisplacements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Parameterless counterpart of GetAllCriticalLineDisplacements.
        /// </summary>
        [DispId(252)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AllCriticalLineDisplacements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Result-block read for one line section without analysis arguments. It has a single PosX
        /// double, as in GetLineDisplacementsForResultBlocks.
        /// </summary>
        [DispId(253)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int LineDisplacementsForResultBlocks([In()] int LineId, [In()] int SectionId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RResultBlockInfo))] out System.Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, out double PosX);
        
        /// <summary>
        /// Reads the end release deformations of one line for a load case. Two structs (start and
        /// end) are passed by ref and overwritten, and two BSTR strings return each end's
        /// combination text. There is no WithReinforcement argument, unlike the displacement reads.
        /// </summary>
        [DispId(254)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetEndReleasesDeformationsByLoadCaseId([In()] int LineId, [In()] int LoadCaseId, [In()] int LoadLevelOrTimeStep, [In()] EAnalysisType AnalysisType, [In()] [Out()] ref RDisplacementValues StartDisplacement, [In()] [Out()] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr)] out string StartCombination, [MarshalAs(UnmanagedType.BStr)] out string EndCombination);
        
        /// <summary>
        /// Combination-id form of the end-release read, with the same two-struct, two-string
        /// output.
        /// </summary>
        [DispId(255)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetEndReleasesDeformationsByLoadCombinationId([In()] int LineId, [In()] int LoadCombinationId, [In()] int LoadLevel, [In()] EAnalysisType AnalysisType, [In()] [Out()] ref RDisplacementValues StartDisplacement, [In()] [Out()] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr)] out string StartCombination, [MarshalAs(UnmanagedType.BStr)] out string EndCombination);
        
        /// <summary>
        /// Envelope form of the end-release read. MinMaxType and Component follow LineId, and both
        /// ends' values are returned together from one call.
        /// </summary>
        [DispId(256)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetEnvelopeEndReleasesDeformations([In()] int LineId, [In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] EDisplacement Component, [In()] [Out()] ref RDisplacementValues StartDisplacement, [In()] [Out()] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr)] out string StartCombination, [MarshalAs(UnmanagedType.BStr)] out string EndCombination);
        
        /// <summary>
        /// Critical form of the end-release read. ECombinationType is inserted after MinMaxType.
        /// </summary>
        [DispId(257)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetCriticalEndReleasesDeformations([In()] int LineId, [In()] EMinMaxType MinMaxType, [In()] ECombinationType CombinationType, [In()] EAnalysisType AnalysisType, [In()] EDisplacement Component, [In()] [Out()] ref RDisplacementValues StartDisplacement, [In()] [Out()] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr)] out string StartCombination, [MarshalAs(UnmanagedType.BStr)] out string EndCombination);
        
        /// <summary>
        /// Bulk end-release read whose two arrays are [In, Out] by ref rather than out. C#
        /// therefore requires both variables to be assigned, with null allowed, before the call,
        /// and whatever array comes back replaces the caller's reference. Start and end arrays are
        /// sized separately, so compare their lengths before pairing.
        /// </summary>
        [DispId(258)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllEndReleasesDeformationsByLoadCaseId([In()] int LoadCaseId, [In()] int LoadLevelOrTimeStep, [In()] EAnalysisType AnalysisType, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array StartDisplacements, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array EndDisplacements);
        
        /// <summary>
        /// Combination-id bulk end-release read, with the same ref-array rules for
        /// StartDisplacements and EndDisplacements.
        /// </summary>
        [DispId(259)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllEndReleasesDeformationsByLoadCombinationId([In()] int LoadCombinationId, [In()] int LoadLevel, [In()] EAnalysisType AnalysisType, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array StartDisplacements, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array EndDisplacements);
        
        /// <summary>
        /// Envelope bulk end-release read, again with both arrays passed by ref and replaced on
        /// return.
        /// </summary>
        [DispId(260)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllEnvelopeEndReleasesDeformations([In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] EDisplacement Component, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array StartDisplacements, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array EndDisplacements);
        
        /// <summary>
        /// Critical bulk end-release read, with the same argument order as
        /// GetCriticalEndReleasesDeformations minus LineId.
        /// </summary>
        [DispId(261)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllCriticalEndReleasesDeformations([In()] EMinMaxType MinMaxType, [In()] ECombinationType CombinationType, [In()] EAnalysisType AnalysisType, [In()] EDisplacement Component, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array StartDisplacements, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array EndDisplacements);
        
        /// <summary>
        /// End-release read taking only LineId, with no case, level or analysis arguments. Both
        /// structs must be assigned before the call.
        /// </summary>
        [DispId(262)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EndReleasesDeformationsByLoadCaseId([In()] int LineId, [In()] [Out()] ref RDisplacementValues StartDisplacement, [In()] [Out()] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr)] out string StartCombination, [MarshalAs(UnmanagedType.BStr)] out string EndCombination);
        
        /// <summary>
        /// Id-only counterpart of GetEndReleasesDeformationsByLoadCombinationId.
        /// </summary>
        [DispId(263)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EndReleasesDeformationsByLoadCombinationId([In()] int LineId, [In()] [Out()] ref RDisplacementValues StartDisplacement, [In()] [Out()] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr)] out string StartCombination, [MarshalAs(UnmanagedType.BStr)] out string EndCombination);
        
        /// <summary>
        /// Id-only counterpart of GetEnvelopeEndReleasesDeformations.
        /// </summary>
        [DispId(264)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EnvelopeEndReleasesDeformations([In()] int LineId, [In()] [Out()] ref RDisplacementValues StartDisplacement, [In()] [Out()] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr)] out string StartCombination, [MarshalAs(UnmanagedType.BStr)] out string EndCombination);
        
        /// <summary>
        /// Id-only counterpart of GetCriticalEndReleasesDeformations.
        /// </summary>
        [DispId(265)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CriticalEndReleasesDeformations([In()] int LineId, [In()] [Out()] ref RDisplacementValues StartDisplacement, [In()] [Out()] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr)] out string StartCombination, [MarshalAs(UnmanagedType.BStr)] out string EndCombination);
        
        /// <summary>
        /// Parameterless bulk end-release read. Both arrays are still passed by ref, so the
        /// caller's variables are read in and then replaced.
        /// </summary>
        [DispId(266)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AllEndReleasesDeformationsByLoadCaseId([In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array StartDisplacements, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array EndDisplacements);
        
        /// <summary>
        /// Parameterless counterpart of GetAllEndReleasesDeformationsByLoadCombinationId.
        /// </summary>
        [DispId(267)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AllEndReleasesDeformationsByLoadCombinationId([In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array StartDisplacements, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array EndDisplacements);
        
        /// <summary>
        /// Parameterless counterpart of GetAllEnvelopeEndReleasesDeformations.
        /// </summary>
        [DispId(268)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AllEnvelopeEndReleasesDeformations([In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array StartDisplacements, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array EndDisplacements);
        
        /// <summary>
        /// Parameterless counterpart of GetAllCriticalEndReleasesDeformations.
        /// </summary>
        [DispId(269)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AllCriticalEndReleasesDeformations([In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array StartDisplacements, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array EndDisplacements);
        
        /// <summary>
        /// Same inputs as GetEnvelopeNodalDisplacement, but the source is returned as two ints
        /// instead of a combination string. The single LoadCaseOrCombinationId value does not by
        /// itself say whether it names a case or a combination.
        /// </summary>
        [DispId(273)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetEnvelopeNodalDisplacement2([In()] int NodeId, [In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [In()] [Out()] ref RDisplacementValues Displacement, out int LoadCaseOrCombinationId, out int LoadLevel);
        
        /// <summary>
        /// Critical node read that reports how the value was formed rather than a string. It
        /// returns an ECombinationType plus separate VT_R8 Factors and VT_I4 LoadCaseIds arrays.
        /// The two arrays are marshalled independently, so equal lengths must be checked before
        /// treating them as factor and case pairs.
        /// </summary>
        [DispId(274)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetCriticalNodalDisplacement2([In()] int NodeId, [In()] EMinMaxType MinMaxType, [In()] ECombinationType CombinationType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [In()] [Out()] ref RDisplacementValues Displacement, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LoadCaseIds);
        
        /// <summary>
        /// Line-section envelope read returning PosX alongside the id and level ints. The output
        /// order is struct, PosX, id, then level.
        /// </summary>
        [DispId(277)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetEnvelopeLineDisplacement2([In()] int LineId, [In()] int SectionId, [In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [In()] [Out()] ref RDisplacementValues Displacement, out double PosX, out int LoadCaseOrCombinationId, out int LoadLevel);
        
        /// <summary>
        /// Line-section critical read with PosX, the critical ECombinationType, and the Factors and
        /// LoadCaseIds arrays, which need the same length check as the node form.
        /// </summary>
        [DispId(278)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetCriticalLineDisplacement2([In()] int LineId, [In()] int SectionId, [In()] EMinMaxType MinMaxType, [In()] ECombinationType CombinationType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [In()] [Out()] ref RDisplacementValues Displacement, out double PosX, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LoadCaseIds);
        
        /// <summary>
        /// Id-only counterpart of GetEnvelopeNodalDisplacement2.
        /// </summary>
        [DispId(281)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EnvelopeNodalDisplacement2([In()] int NodeId, [In()] [Out()] ref RDisplacementValues Displacement, out int LoadCaseOrCombinationId, out int LoadLevel);
        
        /// <summary>
        /// Id-only counterpart of GetCriticalNodalDisplacement2, returning the same type, factors
        /// and case ids.
        /// </summary>
        [DispId(282)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CriticalNodalDisplacement2([In()] int NodeId, [In()] [Out()] ref RDisplacementValues Displacement, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LoadCaseIds);
        
        /// <summary>
        /// Id-only counterpart of GetEnvelopeLineDisplacement2.
        /// </summary>
        [DispId(285)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EnvelopeLineDisplacement2([In()] int LineId, [In()] int SectionId, [In()] [Out()] ref RDisplacementValues Displacement, out double PosX, out int LoadCaseOrCombinationId, out int LoadLevel);
        
        /// <summary>
        /// Id-only counterpart of GetCriticalLineDisplacement2.
        /// </summary>
        [DispId(286)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CriticalLineDisplacement2([In()] int LineId, [In()] int SectionId, [In()] [Out()] ref RDisplacementValues Displacement, out double PosX, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LoadCaseIds);
        
        /// <summary>
        /// Reads displacements along one member for a load case. It returns Displacements and PosX
        /// arrays, keyed by MemberID rather than LineId.
        /// </summary>
        [DispId(287)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetMemberDisplacementsByLoadCaseId([In()] int MemberID, [In()] int LoadCaseId, [In()] int LoadLevelOrModeShapeOrTimeStep, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Combination-id member read. It keeps the third argument name
        /// LoadLevelOrModeShapeOrTimeStep from the load-case form.
        /// </summary>
        [DispId(288)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetMemberDisplacementsByLoadCombinationId([In()] int MemberID, [In()] int LoadCombinationId, [In()] int LoadLevelOrModeShapeOrTimeStep, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Envelope member read that adds an EnvelopeUID argument and returns four arrays:
        /// displacements, case-or-combination ids, load levels and PosX. Component comes before
        /// WithReinforcement here, the reverse of the node and line reads. Their distinct types
        /// turn a swap into a compile error.
        /// </summary>
        [DispId(289)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetEnvelopeMemberDisplacements([In()] int MemberID, [In()] int EnvelopeUID, [In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] EDisplacement Component, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LoadCaseOrCombinationIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LoadLevels, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Critical member read, also with Component before WithReinforcement. It returns only
        /// Displacements and PosX, with no ids or factors.
        /// </summary>
        [DispId(290)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetCriticalMemberDisplacements([In()] int MemberID, [In()] EMinMaxType MinMaxType, [In()] ECombinationType CombinationType, [In()] EAnalysisType AnalysisType, [In()] EDisplacement Component, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// Writes a member's displacement diagram for a load case to FileName, passed as a BSTR, at
        /// Width by Height. RelativeToLeft, RelativeToRight and the double Position are passed
        /// straight through with the ColourMode. The file is the output, and the int is the only
        /// value returned to the caller.
        /// </summary>
        [DispId(292)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SaveMemberDisplacementsToMetaFileByLoadCaseID([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int MemberID, [In()] int LoadCaseId, [In()] int LoadLevel, [In()] EAnalysisType AnalysisType, [In()] int Width, [In()] int Height, [In()] ELongBoolean RelativeToLeft, [In()] ELongBoolean RelativeToRight, [In()] double Position, [In()] EWindowColourMode ColourMode);
        
        /// <summary>
        /// Combination-id form of the member metafile write, with the same size, position and
        /// colour arguments.
        /// </summary>
        [DispId(293)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SaveMemberDisplacementsToMetaFileByLoadCombinationID([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int MemberID, [In()] int LoadCombinationId, [In()] int LoadLevel, [In()] EAnalysisType AnalysisType, [In()] int Width, [In()] int Height, [In()] ELongBoolean RelativeToLeft, [In()] ELongBoolean RelativeToRight, [In()] double Position, [In()] EWindowColourMode ColourMode);
        
        /// <summary>
        /// Envelope member metafile write. It takes EnvelopeUID and an EnvelopeOnly flag but no
        /// MinMaxType or Component.
        /// </summary>
        [DispId(294)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SaveEnvelopeMemberDisplacementsToMetaFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int MemberID, [In()] int EnvelopeUID, [In()] EAnalysisType AnalysisType, [In()] int Width, [In()] int Height, [In()] ELongBoolean EnvelopeOnly, [In()] ELongBoolean RelativeToLeft, [In()] ELongBoolean RelativeToRight, [In()] double Position, [In()] EWindowColourMode ColourMode);
        
        /// <summary>
        /// Critical member metafile write. ECombinationType replaces the envelope id, and
        /// EnvelopeOnly is kept.
        /// </summary>
        [DispId(295)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SaveCriticalMemberDisplacementsToMetaFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int MemberID, [In()] ECombinationType CombinationType, [In()] EAnalysisType AnalysisType, [In()] int Width, [In()] int Height, [In()] ELongBoolean EnvelopeOnly, [In()] ELongBoolean RelativeToLeft, [In()] ELongBoolean RelativeToRight, [In()] double Position, [In()] EWindowColourMode ColourMode);
        
        /// <summary>
        /// Reads displacements for the virtual beam or strip chosen by Index and ChainId. Positions
        /// come back as RPoint3d records rather than PosX doubles. Both arrays are [In, Out] by
        /// ref, so the caller's variables must be assigned (null allowed) and are replaced on
        /// return.
        /// </summary>
        [DispId(296)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int VirtualBeamOrStripDisplacementsByLoadCaseId([In()] int Index, [In()] int ChainId, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array Displacements, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] ref System.Array Pos);
        
        /// <summary>
        /// Combination-id counterpart of the virtual beam or strip read, with the same ref-array
        /// rules for Displacements and Pos.
        /// </summary>
        [DispId(297)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int VirtualBeamOrStripDisplacementsByLoadCombinationId([In()] int Index, [In()] int ChainId, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array Displacements, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] ref System.Array Pos);
        
        /// <summary>
        /// Envelope virtual beam or strip read. It also returns an out SAFEARRAY of BSTRs, surfaced
        /// as string elements in Combination.
        /// </summary>
        [DispId(298)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EnvelopeVirtualBeamOrStripDisplacements([In()] int Index, [In()] int ChainId, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array Displacements, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] ref System.Array Pos, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out System.Array Combination);
        
        /// <summary>
        /// Critical virtual beam or strip read, with the same three arrays as the envelope form.
        /// </summary>
        [DispId(299)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CriticalVirtualBeamOrStripDisplacements([In()] int Index, [In()] int ChainId, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array Displacements, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] ref System.Array Pos, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out System.Array Combination);
        
        /// <summary>
        /// Envelope virtual beam or strip read that returns VT_I4 arrays of case-or-combination ids
        /// and load levels instead of combination strings.
        /// </summary>
        [DispId(300)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EnvelopeVirtualBeamOrStripDisplacements2([In()] int Index, [In()] int ChainId, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] ref System.Array Displacements, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] ref System.Array Pos, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LoadCaseOrCombinationIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LoadLevels);
        
        /// <summary>
        /// Critical read for one SectionId of a virtual beam or strip. Both the RDisplacementValues
        /// and the RPoint3d structs are passed by ref, so both must be assigned before the call.
        /// </summary>
        [DispId(301)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CriticalVirtualBeamOrStripDisplacement([In()] int Index, [In()] int ChainId, [In()] int SectionId, [In()] [Out()] ref RDisplacementValues Displacement, [In()] [Out()] ref RPoint3d Pos, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Single-section critical read that reports ECombinationType, Factors and LoadCaseIds
        /// instead of a Combination string.
        /// </summary>
        [DispId(302)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CriticalVirtualBeamOrStripDisplacement2([In()] int Index, [In()] int ChainId, [In()] int SectionId, [In()] [Out()] ref RDisplacementValues Displacement, [In()] [Out()] ref RPoint3d Pos, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LoadCaseIds);
        
        /// <summary>
        /// Virtual beam or strip metafile write for a load case. It mirrors the member writer's
        /// argument list, but the target is given as Id instead of MemberID.
        /// </summary>
        [DispId(303)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SaveVirtualBeamOrStripDisplacementsToMetaFileByLoadCaseID([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int Id, [In()] int LoadCaseId, [In()] int LoadLevel, [In()] EAnalysisType AnalysisType, [In()] int Width, [In()] int Height, [In()] ELongBoolean RelativeToLeft, [In()] ELongBoolean RelativeToRight, [In()] double Position, [In()] EWindowColourMode ColourMode);
        
        /// <summary>
        /// Combination-id virtual beam or strip metafile write.
        /// </summary>
        [DispId(304)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SaveVirtualBeamOrStripDisplacementsToMetaFileByLoadCombinationID([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int Id, [In()] int LoadCombinationId, [In()] int LoadLevel, [In()] EAnalysisType AnalysisType, [In()] int Width, [In()] int Height, [In()] ELongBoolean RelativeToLeft, [In()] ELongBoolean RelativeToRight, [In()] double Position, [In()] EWindowColourMode ColourMode);
        
        /// <summary>
        /// Envelope virtual beam or strip metafile write, taking EnvelopeUID and EnvelopeOnly.
        /// </summary>
        [DispId(305)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SaveEnvelopeVirtualBeamOrStripDisplacementsToMetaFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int Id, [In()] int EnvelopeUID, [In()] EAnalysisType AnalysisType, [In()] int Width, [In()] int Height, [In()] ELongBoolean EnvelopeOnly, [In()] ELongBoolean RelativeToLeft, [In()] ELongBoolean RelativeToRight, [In()] double Position, [In()] EWindowColourMode ColourMode);
        
        /// <summary>
        /// Critical virtual beam or strip metafile write, taking ECombinationType and EnvelopeOnly.
        /// </summary>
        [DispId(306)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SaveCriticalVirtualBeamOrStripDisplacementsToMetaFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int Id, [In()] ECombinationType CombinationType, [In()] EAnalysisType AnalysisType, [In()] int Width, [In()] int Height, [In()] ELongBoolean EnvelopeOnly, [In()] ELongBoolean RelativeToLeft, [In()] ELongBoolean RelativeToRight, [In()] double Position, [In()] EWindowColourMode ColourMode);
        
        /// <summary>
        /// Takes a single ELongBoolean and returns only the int. Nothing else is read back or
        /// written to a file.
        /// </summary>
        [DispId(307)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetUserCreep([In()] ELongBoolean Creep);
        
        /// <summary>
        /// All-members critical read returning SectionCounts, Displacements and PosX. Unlike the
        /// per-member GetCriticalMemberDisplacements, WithReinforcement comes before Component
        /// here. Split the arrays by the counts only after checking that the sums fit.
        /// </summary>
        [DispId(309)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllCriticalMemberDisplacements([In()] EMinMaxType MinMaxType, [In()] ECombinationType CombinationType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// All-members envelope read. Unlike GetEnvelopeMemberDisplacements, it takes no
        /// EnvelopeUID and returns no id or level arrays.
        /// </summary>
        [DispId(310)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllEnvelopeMemberDisplacements([In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [In()] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// All-members combination read. It returns the same three arrays as the line form and
        /// needs the same length checks before splitting.
        /// </summary>
        [DispId(311)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllMemberDisplacementsByLoadCombinationId([In()] int LoadCombinationId, [In()] int LoadLevel, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
        
        /// <summary>
        /// All-members load-case read. Its argument list matches
        /// GetAllLineDisplacementsByLoadCaseId, including the LoadLevelOrTimeStep name.
        /// </summary>
        [DispId(312)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetAllMemberDisplacementsByLoadCaseId([In()] int LoadCaseId, [In()] int LoadLevelOrTimeStep, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RDisplacementValues))] out System.Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array PosX);
    }
}
