/*
 * Wraps a COM collection of sections. It adds, reads and replaces RSection records by index, and
 * it queries results along the segment chains of a section by load case, by load combination, by
 * envelope or by critical combination. No member has a managed body; the runtime sends each call
 * to the COM object under its dispatch id. Result queries name a chain by SectionId plus
 * SegmentChainId and hand data back through ref structs or out SafeArrays. The two count methods
 * take only a SectionId.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None generates no class interface, so calls go through IAxisVMSections.
    /// Unlike the nodal supports collection, no ComSourceInterfaces entry is declared, so this
    /// wrapper exposes no events.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("5E2C4A61-7B0D-4C1E-9F3A-2D8B6E4C1A07"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMSectionsClass : IAxisVMSections, AxisVMSections
    {
        /// <summary>
        /// Read-only; only a getter is declared.
        /// </summary>
        [DispId(201)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// The record is marshaled [In, Out] by reference, so the COM side may write back into the
        /// caller's struct.
        /// </summary>
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Add([In, Out] ref RSection Section);
        /// <summary>
        /// Fills the caller's RSection for the item at Index rather than returning a new record.
        /// </summary>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetItem([In] int Index, [In, Out] ref RSection Section);
        /// <summary>
        /// Shares its signature with GetItem, so one RSection can be read, edited and written back.
        /// </summary>
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetItem([In] int Index, [In, Out] ref RSection Section);
        /// <summary>
        /// Selects results by LoadCaseId, LoadLevel and AnalysisType, and writes the resultant into
        /// the ref struct.
        /// </summary>
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSegmentChainIntegratedResultantByLoadCaseId([In] int SectionId, [In] int SegmentChainId, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In, Out] ref RSectionSegmentIntegratedResultant Resultant);
        /// <summary>
        /// Same arguments as the load case variant, except that the third id is a load combination
        /// id.
        /// </summary>
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSegmentChainIntegratedResultantByLoadCombinationId([In] int SectionId, [In] int SegmentChainId, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In, Out] ref RSectionSegmentIntegratedResultant Resultant);
        /// <summary>
        /// Besides the resultant, it returns the critical combination type and two SafeArrays of
        /// VT_R8, whose elements are doubles. Its CombinationType comes before MinMaxType, the
        /// reverse of GetCriticalSegmentChainCalculatedReinforcements.
        /// </summary>
        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetCriticalSegmentChainIntegratedResultant([In] int SectionId, [In] int SegmentChainId, [In] ECombinationType CombinationType, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] ESectionSegmentChainIntegratedResultant Component, [In, Out] ref RSectionSegmentIntegratedResultant Resultant, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Extrema, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Failures);
        /// <summary>
        /// Takes no arguments, so it acts on the whole collection rather than on one index.
        /// </summary>
        [DispId(208)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Clear();
        /// <summary>
        /// Counts segment chains for one section. The separate count at DispId 222 is for
        /// integrated resultant chains, so one should not stand in for the other.
        /// </summary>
        [DispId(220)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSegmentChainCount([In] int SectionId);
        /// <summary>
        /// Points holds RPoint3d records and NyValues and NzValues hold RSurfaceForceValues
        /// records; each element must be cast to its record type.
        /// </summary>
        [DispId(221)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSegmentChainSurfaceForcesByLoadCaseId([In] int SectionId, [In] int SegmentChainId, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array Points, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceForceValues))] out Array NyValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceForceValues))] out Array NzValues);
        /// <summary>
        /// Takes only a SectionId, like GetSegmentChainCount, but counts integrated resultant
        /// chains.
        /// </summary>
        [DispId(222)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSegmentIntegratedResultantChainCount([In] int SectionId);
        /// <summary>
        /// Messages is a SafeArray of VT_BSTR, whose elements come back as strings, alongside the
        /// point and reinforcement value arrays.
        /// </summary>
        [DispId(223)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSegmentChainCalculatedReinforcementsByLoadCaseId([In] int SectionId, [In] int SegmentChainId, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array Points, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNodeReinforcementValues))] out Array Values, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Messages);
        /// <summary>
        /// Matches the load case variant, except that the third id is a load combination id.
        /// </summary>
        [DispId(224)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSegmentChainCalculatedReinforcementsByLoadCombinationId([In] int SectionId, [In] int SegmentChainId, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array Points, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNodeReinforcementValues))] out Array Values, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Messages);
        /// <summary>
        /// Takes no load case or combination; MinMaxType and Component pick the envelope values
        /// instead.
        /// </summary>
        [DispId(225)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetEnvelopeSegmentChainCalculatedReinforcements([In] int SectionId, [In] int SegmentChainId, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] EReinforcement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array Points, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNodeReinforcementValues))] out Array Values, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Messages);
        /// <summary>
        /// Adds a CombinationType to the envelope arguments and returns the same three arrays.
        /// </summary>
        [DispId(226)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetCriticalSegmentChainCalculatedReinforcements([In] int SectionId, [In] int SegmentChainId, [In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] EReinforcement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array Points, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNodeReinforcementValues))] out Array Values, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Messages);
        /// <summary>
        /// Read and write; both accessors share DispId 227 as one COM property.
        /// </summary>
        [DispId(227)]
        public virtual extern int EnvelopeUID { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
    }
}
