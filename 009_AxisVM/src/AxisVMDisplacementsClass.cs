/*
 * Declares a managed proxy for a COM class that reads displacement results for nodes, lines,
 * members, end releases and virtual beams or strips, and saves member and virtual-beam
 * displacement diagrams to metafiles. No method has a managed body: each is an extern InternalCall
 * that the runtime forwards to the COM object, marshalling every argument as its attributes
 * direct. Most read families come in a Get form, which takes the case or combination, level,
 * analysis type and reinforcement flag as arguments, and in a shorter form without the Get prefix
 * that leaves those choices out. Single results travel in a ref RDisplacementValues record, bulk
 * results as SAFEARRAYs surfacing as System.Array, and combination names as BSTR strings. Each
 * method hands the caller the callee's int unchanged.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// ClassInterfaceType.None stops the runtime from generating a class interface, so the object
    /// is reached only through the interfaces listed on the class. ComImport with this Guid makes
    /// new AxisVMDisplacementsClass() activate the COM class registered under that CLSID instead of
    /// building a managed object, and FCanCreate marks it creatable. The ComSourceInterfaces string
    /// is a null-separated list closed by a double null; it names the outgoing interface whose
    /// events surface through IAxisVMDisplacementsEvents_Event.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("AxisVM.IAxisVMDisplacementsEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("A036DC0C-3495-474D-A7E2-206ABC8849C3")]
    [ComImport]
    public class AxisVMDisplacementsClass : IAxisVMDisplacements, AxisVMDisplacements, IAxisVMDisplacementsEvents_Event
    {
        /// <summary>
        /// Reads one node's displacement for a load case. The record is passed In and Out, so its
        /// current contents are sent to the COM object and whatever the callee writes is copied
        /// back into the caller's variable. Combination arrives as a BSTR that the marshaler
        /// converts to a string and frees. DispId gives the dispatch number used when the call goes
        /// through IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        public virtual extern int GetNodalDisplacementByLoadCaseId([In] int NodeId, [In] int LoadCaseId, [In] int LoadLevelOrModeShapeOrTimeStep, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] [Out] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Same marshalling as the load-case read. The third argument is a combination id and the
        /// level argument leaves out time steps, but the result record and the Combination text
        /// come back in the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        public virtual extern int GetNodalDisplacementByLoadCombinationId([In] int NodeId, [In] int LoadCombinationId, [In] int LoadLevelOrModeShape, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] [Out] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Takes no case or combination id. MinMaxType and Component choose which value is
        /// reported, and the Combination string comes back next to the filled record.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        public virtual extern int GetEnvelopeNodalDisplacement([In] int NodeId, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [In] [Out] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Like the envelope read, plus an ECombinationType argument placed right after MinMaxType.
        /// Keep that order when calling positionally, because every argument before the record is a
        /// plain enum or int and a swap would still compile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        public virtual extern int GetCriticalNodalDisplacement([In] int NodeId, [In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [In] [Out] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Bulk counterpart of the single load-case read with no node id. Displacements returns as
        /// a SAFEARRAY of RDisplacementValues records. Because the parameter is typed System.Array
        /// rather than RDisplacementValues[], the marshaler keeps the SAFEARRAY's own bounds, so
        /// iterate from GetLowerBound(0) to GetUpperBound(0) instead of assuming zero. Bulk reads
        /// return no combination strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        public virtual extern int GetAllNodalDisplacementsByLoadCaseId([In] int LoadCaseId, [In] int LoadLevelOrModeShapeOrTimeStep, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements);
        /// <summary>
        /// Bulk read by combination id. It marshals like the load-case bulk read, and the array's
        /// lower bound should be read the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        public virtual extern int GetAllNodalDisplacementsByLoadCombinationId([In] int LoadCombinationId, [In] int LoadLevelOrModeShape, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements);
        /// <summary>
        /// Bulk envelope read. The selection arguments match the single-node envelope read minus
        /// the node id, and there is no per-node combination text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(207)]
        public virtual extern int GetAllEnvelopeNodalDisplacements([In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements);
        /// <summary>
        /// Bulk critical read. CombinationType sits between MinMaxType and AnalysisType, as in the
        /// single-node critical read.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(208)]
        public virtual extern int GetAllCriticalNodalDisplacements([In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements);
        /// <summary>
        /// For one node, returns two separate SAFEARRAYs of different record types:
        /// RResultBlockInfo records and RDisplacementValues records. No case, combination or level
        /// is passed in, only the node, analysis type and reinforcement flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        public virtual extern int GetNodalDisplacementsForResultBlocks([In] int NodeId, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RResultBlockInfo)), Out] out Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements);
        /// <summary>
        /// Line version of the single load-case read. SectionId picks the point on the line, and
        /// PosX comes back as a plain double that needs no MarshalAs. The level argument here
        /// covers load level or time step, without mode shapes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(211)]
        public virtual extern int GetLineDisplacementByLoadCaseId([In] int LineId, [In] int SectionId, [In] int LoadCaseId, [In] int LoadLevelOrTimeStep, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] [Out] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Line read by combination id, with the same record, PosX and Combination outputs as the
        /// load-case line read.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(212)]
        public virtual extern int GetLineDisplacementByLoadCombinationId([In] int LineId, [In] int SectionId, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] [Out] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Line envelope read at one section: MinMaxType and Component select the value, and PosX
        /// and Combination return with the record.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(213)]
        public virtual extern int GetEnvelopeLineDisplacement([In] int LineId, [In] int SectionId, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [In] [Out] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Line critical read at one section. The argument order is the envelope form's with
        /// CombinationType inserted after MinMaxType.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(214)]
        public virtual extern int GetCriticalLineDisplacement([In] int LineId, [In] int SectionId, [In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [In] [Out] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Reads a whole line with no SectionId. Displacements (records) and PosX (VT_R8, so
        /// doubles) come back as two separate arrays; check each one's bounds rather than assuming
        /// they match.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(215)]
        public virtual extern int GetLineDisplacementsByLoadCaseId([In] int LineId, [In] int LoadCaseId, [In] int LoadLevelOrTimeStep, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Combination-id version of the whole-line read, with the same two output arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(216)]
        public virtual extern int GetLineDisplacementsByLoadCombinationId([In] int LineId, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Whole-line envelope read returning record and position arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(217)]
        public virtual extern int GetEnvelopeLineDisplacements([In] int LineId, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Whole-line critical read returning record and position arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(218)]
        public virtual extern int GetCriticalLineDisplacements([In] int LineId, [In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Reads every line for one load case. Besides the record and double arrays, SectionCounts
        /// returns as a SAFEARRAY of 32-bit ints. The three arrays are separate outputs with their
        /// own bounds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(219)]
        public virtual extern int GetAllLineDisplacementsByLoadCaseId([In] int LoadCaseId, [In] int LoadLevelOrTimeStep, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Combination-id version of the all-lines read, with the same three output arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]
        public virtual extern int GetAllLineDisplacementsByLoadCombinationId([In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// All-lines envelope read. SectionCounts, Displacements and PosX return as in the other
        /// all-lines forms.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(221)]
        public virtual extern int GetAllEnvelopeLineDisplacements([In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// All-lines critical read, with CombinationType after MinMaxType as in every critical Get
        /// form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(222)]
        public virtual extern int GetAllCriticalLineDisplacements([In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Line counterpart of the node result-block read. It takes a SectionId and returns a
        /// single PosX double beside the two record arrays, not a position array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(223)]
        public virtual extern int GetLineDisplacementsForResultBlocks([In] int LineId, [In] int SectionId, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RResultBlockInfo)), Out] out Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, out double PosX);
        /// <summary>
        /// Unlike the Get form, the arguments carry no load case, level, analysis type or
        /// reinforcement flag, so those are not chosen by this call's caller. The record and the
        /// Combination string marshal as in the Get form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(232)]
        public virtual extern int NodalDisplacementByLoadCaseId([In] int NodeId, [In] [Out] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Short form of the node read by combination. Only the node id goes in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(233)]
        public virtual extern int NodalDisplacementByLoadCombinationId([In] int NodeId, [In] [Out] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Short envelope node read. No MinMaxType or Component is passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(234)]
        public virtual extern int EnvelopeNodalDisplacement([In] int NodeId, [In] [Out] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Short critical node read. No combination type or component is passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(235)]
        public virtual extern int CriticalNodalDisplacement([In] int NodeId, [In] [Out] ref RDisplacementValues Displacement, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// The only argument is the out array, so the result set depends entirely on the COM object
        /// and not on arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(236)]
        public virtual extern int AllNodalDisplacementsByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements);
        /// <summary>
        /// Same shape as the short all-nodes load-case read: a single out array of records.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(237)]
        public virtual extern int AllNodalDisplacementsByLoadCombinationId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements);
        /// <summary>
        /// Short all-nodes envelope read: one out array of records.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(238)]
        public virtual extern int AllEnvelopeNodalDisplacements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements);
        /// <summary>
        /// Short all-nodes critical read: one out array of records.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(239)]
        public virtual extern int AllCriticalNodalDisplacements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements);
        /// <summary>
        /// Short result-block read for a node: the two record arrays, with no analysis type or
        /// reinforcement flag passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(240)]
        public virtual extern int NodalDisplacementsForResultBlocks([In] int NodeId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RResultBlockInfo)), Out] out Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements);
        /// <summary>
        /// Short line read at one section. It returns a record, PosX and a Combination string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(241)]
        public virtual extern int LineDisplacementByLoadCaseId([In] int LineId, [In] int SectionId, [In] [Out] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Short combination line read. Line and section ids are the only inputs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(242)]
        public virtual extern int LineDisplacementByLoadCombinationId([In] int LineId, [In] int SectionId, [In] [Out] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Short envelope line read at one section.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(243)]
        public virtual extern int EnvelopeLineDisplacement([In] int LineId, [In] int SectionId, [In] [Out] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Short critical line read at one section.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(244)]
        public virtual extern int CriticalLineDisplacement([In] int LineId, [In] int SectionId, [In] [Out] ref RDisplacementValues Displacement, out double PosX, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Short whole-line read returning parallel-typed record and double arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(245)]
        public virtual extern int LineDisplacementsByLoadCaseId([In] int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Short whole-line combination read returning parallel-typed record and double arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(246)]
        public virtual extern int LineDisplacementsByLoadCombinationId([In] int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Short whole-line envelope read.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(247)]
        public virtual extern int EnvelopeLineDisplacements([In] int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Short whole-line critical read.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(248)]
        public virtual extern int CriticalLineDisplacements([In] int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Short all-lines read with only outputs: SectionCounts ints, displacement records and
        /// PosX doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(249)]
        public virtual extern int AllLineDisplacementsByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Short all-lines combination read with the same three output arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(250)]
        public virtual extern int AllLineDisplacementsByLoadCombinationId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Short all-lines envelope read with the same three output arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(251)]
        public virtual extern int AllEnvelopeLineDisplacements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Short all-lines critical read with the same three output arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(252)]
        public virtual extern int AllCriticalLineDisplacements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Short result-block read for one line section. It returns a single PosX.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(253)]
        public virtual extern int LineDisplacementsForResultBlocks([In] int LineId, [In] int SectionId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RResultBlockInfo)), Out] out Array ResultBlockInfo, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, out double PosX);
        /// <summary>
        /// Reads end-release deformations of one line for a load case. Two records, start and end,
        /// are both sent and copied back, and each has its own combination string. Unlike the
        /// displacement reads, no WithReinforcement flag is taken.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(254)]
        public virtual extern int GetEndReleasesDeformationsByLoadCaseId([In] int LineId, [In] int LoadCaseId, [In] int LoadLevelOrTimeStep, [In] EAnalysisType AnalysisType, [In] [Out] ref RDisplacementValues StartDisplacement, [In] [Out] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr), Out] out string StartCombination, [MarshalAs(UnmanagedType.BStr), Out] out string EndCombination);
        /// <summary>
        /// Combination-id version of the end-release read, with the same two records and two
        /// strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(255)]
        public virtual extern int GetEndReleasesDeformationsByLoadCombinationId([In] int LineId, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] [Out] ref RDisplacementValues StartDisplacement, [In] [Out] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr), Out] out string StartCombination, [MarshalAs(UnmanagedType.BStr), Out] out string EndCombination);
        /// <summary>
        /// Envelope end-release read for one line. MinMaxType and Component select the values, with
        /// no reinforcement flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(256)]
        public virtual extern int GetEnvelopeEndReleasesDeformations([In] int LineId, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] EDisplacement Component, [In] [Out] ref RDisplacementValues StartDisplacement, [In] [Out] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr), Out] out string StartCombination, [MarshalAs(UnmanagedType.BStr), Out] out string EndCombination);
        /// <summary>
        /// Critical end-release read. CombinationType follows MinMaxType.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(257)]
        public virtual extern int GetCriticalEndReleasesDeformations([In] int LineId, [In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] EDisplacement Component, [In] [Out] ref RDisplacementValues StartDisplacement, [In] [Out] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr), Out] out string StartCombination, [MarshalAs(UnmanagedType.BStr), Out] out string EndCombination);
        /// <summary>
        /// Bulk end-release read. Unlike the other bulk reads, both arrays are ref In/Out, so C#
        /// requires the variables to be assigned before the call. Whatever array they hold is
        /// marshalled to the COM object first, and afterwards they hold the array the callee hands
        /// back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(258)]
        public virtual extern int GetAllEndReleasesDeformationsByLoadCaseId([In] int LoadCaseId, [In] int LoadLevelOrTimeStep, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array StartDisplacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array EndDisplacements);
        /// <summary>
        /// Combination-id version of the bulk end-release read. The ref In/Out array rules are the
        /// same.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(259)]
        public virtual extern int GetAllEndReleasesDeformationsByLoadCombinationId([In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array StartDisplacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array EndDisplacements);
        /// <summary>
        /// Envelope bulk end-release read with the same ref In/Out start and end arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(260)]
        public virtual extern int GetAllEnvelopeEndReleasesDeformations([In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array StartDisplacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array EndDisplacements);
        /// <summary>
        /// Critical bulk end-release read with the same ref In/Out start and end arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(261)]
        public virtual extern int GetAllCriticalEndReleasesDeformations([In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array StartDisplacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array EndDisplacements);
        /// <summary>
        /// Short end-release read for one line: start and end records plus two strings, with no
        /// selection arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(262)]
        public virtual extern int EndReleasesDeformationsByLoadCaseId([In] int LineId, [In] [Out] ref RDisplacementValues StartDisplacement, [In] [Out] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr), Out] out string StartCombination, [MarshalAs(UnmanagedType.BStr), Out] out string EndCombination);
        /// <summary>
        /// Short combination end-release read for one line.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(263)]
        public virtual extern int EndReleasesDeformationsByLoadCombinationId([In] int LineId, [In] [Out] ref RDisplacementValues StartDisplacement, [In] [Out] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr), Out] out string StartCombination, [MarshalAs(UnmanagedType.BStr), Out] out string EndCombination);
        /// <summary>
        /// Short envelope end-release read for one line.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(264)]
        public virtual extern int EnvelopeEndReleasesDeformations([In] int LineId, [In] [Out] ref RDisplacementValues StartDisplacement, [In] [Out] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr), Out] out string StartCombination, [MarshalAs(UnmanagedType.BStr), Out] out string EndCombination);
        /// <summary>
        /// Short critical end-release read for one line.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(265)]
        public virtual extern int CriticalEndReleasesDeformations([In] int LineId, [In] [Out] ref RDisplacementValues StartDisplacement, [In] [Out] ref RDisplacementValues EndDisplacement, [MarshalAs(UnmanagedType.BStr), Out] out string StartCombination, [MarshalAs(UnmanagedType.BStr), Out] out string EndCombination);
        /// <summary>
        /// Short bulk end-release read. Both arrays are still ref In/Out, so pass assigned
        /// variables.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(266)]
        public virtual extern int AllEndReleasesDeformationsByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array StartDisplacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array EndDisplacements);
        /// <summary>
        /// Short bulk combination end-release read, with ref In/Out arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(267)]
        public virtual extern int AllEndReleasesDeformationsByLoadCombinationId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array StartDisplacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array EndDisplacements);
        /// <summary>
        /// Short bulk envelope end-release read, with ref In/Out arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(268)]
        public virtual extern int AllEnvelopeEndReleasesDeformations([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array StartDisplacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array EndDisplacements);
        /// <summary>
        /// Short bulk critical end-release read, with ref In/Out arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(269)]
        public virtual extern int AllCriticalEndReleasesDeformations([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array StartDisplacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array EndDisplacements);
        /// <summary>
        /// Takes the same inputs as the envelope node read, but instead of a Combination string it
        /// returns two ints, LoadCaseOrCombinationId and LoadLevel, which a caller can pass on
        /// without parsing text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(273)]
        public virtual extern int GetEnvelopeNodalDisplacement2([In] int NodeId, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [In] [Out] ref RDisplacementValues Displacement, out int LoadCaseOrCombinationId, out int LoadLevel);
        /// <summary>
        /// Critical node read that returns no combination string. Instead it returns
        /// CriticalCombinationType as an enum and two separate arrays, Factors as doubles (VT_R8)
        /// and LoadCaseIds as 32-bit ints (VT_I4). Read each array's bounds on its own.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(274)]
        public virtual extern int GetCriticalNodalDisplacement2([In] int NodeId, [In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [In] [Out] ref RDisplacementValues Displacement, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array LoadCaseIds);
        /// <summary>
        /// Envelope line read at one section that returns PosX plus id and level ints in place of a
        /// Combination string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(277)]
        public virtual extern int GetEnvelopeLineDisplacement2([In] int LineId, [In] int SectionId, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [In] [Out] ref RDisplacementValues Displacement, out double PosX, out int LoadCaseOrCombinationId, out int LoadLevel);
        /// <summary>
        /// Critical line read at one section that returns PosX, the combination type, and the
        /// Factors and LoadCaseIds arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(278)]
        public virtual extern int GetCriticalLineDisplacement2([In] int LineId, [In] int SectionId, [In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [In] [Out] ref RDisplacementValues Displacement, out double PosX, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array LoadCaseIds);
        /// <summary>
        /// Short envelope node read with the id and level outputs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(281)]
        public virtual extern int EnvelopeNodalDisplacement2([In] int NodeId, [In] [Out] ref RDisplacementValues Displacement, out int LoadCaseOrCombinationId, out int LoadLevel);
        /// <summary>
        /// Short critical node read with the combination type, factors and load case id outputs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(282)]
        public virtual extern int CriticalNodalDisplacement2([In] int NodeId, [In] [Out] ref RDisplacementValues Displacement, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array LoadCaseIds);
        /// <summary>
        /// Short envelope line read with PosX and the id and level outputs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(285)]
        public virtual extern int EnvelopeLineDisplacement2([In] int LineId, [In] int SectionId, [In] [Out] ref RDisplacementValues Displacement, out double PosX, out int LoadCaseOrCombinationId, out int LoadLevel);
        /// <summary>
        /// Short critical line read with PosX, the combination type, and the factor and id arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(286)]
        public virtual extern int CriticalLineDisplacement2([In] int LineId, [In] int SectionId, [In] [Out] ref RDisplacementValues Displacement, out double PosX, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array LoadCaseIds);
        /// <summary>
        /// Reads one member by its MemberID for a load case, returning displacement records and
        /// PosX doubles as out arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(287)]
        public virtual extern int GetMemberDisplacementsByLoadCaseId([In] int MemberID, [In] int LoadCaseId, [In] int LoadLevelOrModeShapeOrTimeStep, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Member read by combination id. Its level argument keeps the mode shape and time step
        /// name used by the load-case form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(288)]
        public virtual extern int GetMemberDisplacementsByLoadCombinationId([In] int MemberID, [In] int LoadCombinationId, [In] int LoadLevelOrModeShapeOrTimeStep, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Member envelope read that also takes an EnvelopeUID. Here Component comes before
        /// WithReinforcement, the reverse of the nodal and line envelope reads, so positional
        /// callers must not copy those argument lists. Besides records and positions, it returns
        /// per-entry id and level int arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(289)]
        public virtual extern int GetEnvelopeMemberDisplacements([In] int MemberID, [In] int EnvelopeUID, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] EDisplacement Component, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array LoadCaseOrCombinationIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array LoadLevels, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Member critical read. Component again comes before WithReinforcement, and only record
        /// and position arrays return.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(290)]
        public virtual extern int GetCriticalMemberDisplacements([In] int MemberID, [In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] EDisplacement Component, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// Writes a member displacement diagram for a load case to the file named by FileName,
        /// which is marshalled as a BSTR for the call. Width and Height are ints, RelativeToLeft
        /// and RelativeToRight are ELongBoolean flags, and Position is a double. Nothing comes back
        /// except the int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(292)]
        public virtual extern int SaveMemberDisplacementsToMetaFileByLoadCaseID([In] [MarshalAs(UnmanagedType.BStr)] string FileName, [In] int MemberID, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] int Width, [In] int Height, [In] ELongBoolean RelativeToLeft, [In] ELongBoolean RelativeToRight, [In] double Position, [In] EWindowColourMode ColourMode);
        /// <summary>
        /// Combination-id version of the member diagram export, with the same size, flag, position
        /// and colour arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(293)]
        public virtual extern int SaveMemberDisplacementsToMetaFileByLoadCombinationID([In] [MarshalAs(UnmanagedType.BStr)] string FileName, [In] int MemberID, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] int Width, [In] int Height, [In] ELongBoolean RelativeToLeft, [In] ELongBoolean RelativeToRight, [In] double Position, [In] EWindowColourMode ColourMode);
        /// <summary>
        /// Envelope member diagram export. It takes EnvelopeUID and an extra EnvelopeOnly flag, and
        /// no MinMaxType.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(294)]
        public virtual extern int SaveEnvelopeMemberDisplacementsToMetaFile([In] [MarshalAs(UnmanagedType.BStr)] string FileName, [In] int MemberID, [In] int EnvelopeUID, [In] EAnalysisType AnalysisType, [In] int Width, [In] int Height, [In] ELongBoolean EnvelopeOnly, [In] ELongBoolean RelativeToLeft, [In] ELongBoolean RelativeToRight, [In] double Position, [In] EWindowColourMode ColourMode);
        /// <summary>
        /// Critical member diagram export. CombinationType replaces the envelope id, and
        /// EnvelopeOnly is kept.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(295)]
        public virtual extern int SaveCriticalMemberDisplacementsToMetaFile([In] [MarshalAs(UnmanagedType.BStr)] string FileName, [In] int MemberID, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] int Width, [In] int Height, [In] ELongBoolean EnvelopeOnly, [In] ELongBoolean RelativeToLeft, [In] ELongBoolean RelativeToRight, [In] double Position, [In] EWindowColourMode ColourMode);
        /// <summary>
        /// Reads a virtual beam or strip chosen by Index and ChainId. Both arrays are ref In/Out,
        /// and positions are RPoint3d records rather than PosX doubles. No case, level or analysis
        /// type is passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(296)]
        public virtual extern int VirtualBeamOrStripDisplacementsByLoadCaseId([In] int Index, [In] int ChainId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RPoint3d)), In, Out] ref Array Pos);
        /// <summary>
        /// Combination-id version of the virtual beam or strip read, with the same ref In/Out
        /// arrays and no selection arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(297)]
        public virtual extern int VirtualBeamOrStripDisplacementsByLoadCombinationId([In] int Index, [In] int ChainId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RPoint3d)), In, Out] ref Array Pos);
        /// <summary>
        /// Envelope virtual beam or strip read. In addition to the ref arrays it returns
        /// Combination as an out SAFEARRAY of BSTRs, which arrives as an Array of strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(298)]
        public virtual extern int EnvelopeVirtualBeamOrStripDisplacements([In] int Index, [In] int ChainId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RPoint3d)), In, Out] ref Array Pos, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR), Out] out Array Combination);
        /// <summary>
        /// Critical virtual beam or strip read, with the same string-array output as the envelope
        /// form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(299)]
        public virtual extern int CriticalVirtualBeamOrStripDisplacements([In] int Index, [In] int ChainId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RPoint3d)), In, Out] ref Array Pos, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR), Out] out Array Combination);
        /// <summary>
        /// Envelope read that replaces the string array with two int arrays: case or combination
        /// ids, and load levels.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(300)]
        public virtual extern int EnvelopeVirtualBeamOrStripDisplacements2([In] int Index, [In] int ChainId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), In, Out] ref Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RPoint3d)), In, Out] ref Array Pos, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array LoadCaseOrCombinationIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array LoadLevels);
        /// <summary>
        /// Single-section critical read for a virtual beam or strip. Both the displacement record
        /// and the RPoint3d position are In/Out, and the combination comes back as one string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(301)]
        public virtual extern int CriticalVirtualBeamOrStripDisplacement([In] int Index, [In] int ChainId, [In] int SectionId, [In] [Out] ref RDisplacementValues Displacement, [In] [Out] ref RPoint3d Pos, [MarshalAs(UnmanagedType.BStr), Out] out string Combination);
        /// <summary>
        /// Single-section critical read that returns the combination type and the Factors and
        /// LoadCaseIds arrays instead of a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(302)]
        public virtual extern int CriticalVirtualBeamOrStripDisplacement2([In] int Index, [In] int ChainId, [In] int SectionId, [In] [Out] ref RDisplacementValues Displacement, [In] [Out] ref RPoint3d Pos, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array LoadCaseIds);
        /// <summary>
        /// Virtual beam or strip diagram export for a load case. It takes a single Id instead of
        /// the Index and ChainId pair used by the reads, and otherwise uses the member export's
        /// arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(303)]
        public virtual extern int SaveVirtualBeamOrStripDisplacementsToMetaFileByLoadCaseID([In] [MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Id, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] int Width, [In] int Height, [In] ELongBoolean RelativeToLeft, [In] ELongBoolean RelativeToRight, [In] double Position, [In] EWindowColourMode ColourMode);
        /// <summary>
        /// Combination-id version of the virtual beam or strip diagram export.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(304)]
        public virtual extern int SaveVirtualBeamOrStripDisplacementsToMetaFileByLoadCombinationID([In] [MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Id, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] int Width, [In] int Height, [In] ELongBoolean RelativeToLeft, [In] ELongBoolean RelativeToRight, [In] double Position, [In] EWindowColourMode ColourMode);
        /// <summary>
        /// Envelope virtual beam or strip diagram export, with EnvelopeUID and the EnvelopeOnly
        /// flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(305)]
        public virtual extern int SaveEnvelopeVirtualBeamOrStripDisplacementsToMetaFile([In] [MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Id, [In] int EnvelopeUID, [In] EAnalysisType AnalysisType, [In] int Width, [In] int Height, [In] ELongBoolean EnvelopeOnly, [In] ELongBoolean RelativeToLeft, [In] ELongBoolean RelativeToRight, [In] double Position, [In] EWindowColourMode ColourMode);
        /// <summary>
        /// Critical virtual beam or strip diagram export, with CombinationType and the EnvelopeOnly
        /// flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(306)]
        public virtual extern int SaveCriticalVirtualBeamOrStripDisplacementsToMetaFile([In] [MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Id, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] int Width, [In] int Height, [In] ELongBoolean EnvelopeOnly, [In] ELongBoolean RelativeToLeft, [In] ELongBoolean RelativeToRight, [In] double Position, [In] EWindowColourMode ColourMode);
        /// <summary>
        /// The only method whose single argument is a flag and that has no outputs. The caller gets
        /// back just the callee's int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(307)]
        public virtual extern int SetUserCreep([In] ELongBoolean Creep);
        /// <summary>
        /// Reads all members' critical values. Unlike the single-member envelope and critical
        /// reads, WithReinforcement comes before Component here. SectionCounts ints, records and
        /// PosX doubles return as separate arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(309)]
        public virtual extern int GetAllCriticalMemberDisplacements([In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// All-members envelope read. WithReinforcement again precedes Component, and no
        /// EnvelopeUID is taken, unlike the single-member envelope read.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(310)]
        public virtual extern int GetAllEnvelopeMemberDisplacements([In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [In] EDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// All-members read by combination id. It returns the same three output arrays as the other
        /// all-members reads.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(311)]
        public virtual extern int GetAllMemberDisplacementsByLoadCombinationId([In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
        /// <summary>
        /// All-members read by load case. Its level argument covers time steps, while the
        /// combination form takes a plain LoadLevel.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(312)]
        public virtual extern int GetAllMemberDisplacementsByLoadCaseId([In] int LoadCaseId, [In] int LoadLevelOrTimeStep, [In] EAnalysisType AnalysisType, [In] ELongBoolean WithReinforcement, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array SectionCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (RDisplacementValues)), Out] out Array Displacements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8), Out] out Array PosX);
    }
}
