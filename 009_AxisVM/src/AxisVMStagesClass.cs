/*
 * Declares a COM-imported class whose methods are all extern InternalCall stubs, so the runtime
 * forwards every call to the underlying COM object and no managed code or managed state sits
 * behind them. The methods work on stages selected by a stage index: single-item and bulk activity
 * queries, per-item change queries, bulk attribute reads, stage editing, name and description
 * access, load case assignment, and bulk attribute override and reset. Data crosses the boundary
 * as plain ints, BSTR strings and SafeArrays of 32-bit ints or records. Each method hands its int
 * result straight back from the COM call, and any other output arrives through out or ref
 * parameters.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// The Guid is the class ID used when this COM object is created, so `new AxisVMStagesClass()`
    /// activates it through COM. ClassInterfaceType.None means no class interface is generated, so
    /// clients reach the methods through IAxisVMStages or AxisVMStages. Each DispId is the
    /// identifier late-bound IDispatch callers use to find a method, so it must stay unchanged even
    /// if declarations are reordered.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("EFFBDF69-2767-4166-8B4A-67AD0F87F165")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class AxisVMStagesClass : IAxisVMStages, AxisVMStages
    {
        /// <summary>
        /// The single-item query takes the item index first and the stage index second, which is
        /// the reverse of the Bulk methods. The activity flag comes back through the out
        /// ELongBoolean, not through the int result.
        /// </summary>
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int IsLineActive([In] int LineIndex, [In] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// Same argument order as IsLineActive: member index first, then stage index.
        /// </summary>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int IsMemberActive([In] int MemberIndex, [In] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// The attribute order differs from the neighbouring methods, but that has no effect on the
        /// call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        public virtual extern int IsSurfaceActive([In] int SurfaceIndex, [In] int StageIndex, out ELongBoolean Active);

        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int IsDomainActive([In] int DomainIndex, [In] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// SupportIndex counts nodal supports here, while IsMemberSupportActive below takes its own
        /// SupportIndex for member supports.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        public virtual extern int IsNodeSupportActive([In] int SupportIndex, [In] int StageIndex, out ELongBoolean Active);

        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int IsMemberSupportActive([In] int SupportIndex, [In] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// Dispatch callers reach this through DispId 209, and the numbers need not be consecutive.
        /// </summary>
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int IsLinkActive([In] int LinkIndex, [In] int StageIndex, out ELongBoolean Active);

        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int IsEdgeConnectionActive([In] int EdgeConnectionIndex, [In] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// StageIndex comes first in every Bulk method. LineIds is a SafeArray of VT_I4 passed by
        /// value with [In][Out], so the marshaller may copy changes back into the caller's array.
        /// LineAttrs is out, so the callee allocates it as a SafeArray of RLineAttr_V161 records
        /// and the caller supplies no array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(211)]
        public virtual extern int BulkGetLineAttr([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineAttr_V161))] out Array LineAttrs);

        /// <summary>
        /// Members use the same RLineAttr_V161 record as lines, so one struct layout has to suit
        /// both kinds of item.
        /// </summary>
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkGetMemberAttr([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array MemberIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineAttr_V161))] out Array MemberAttrs);

        /// <summary>
        /// Domains and surfaces (see BulkGetSurfaceAttr) share the RSurfaceAttr record type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(213)]
        public virtual extern int BulkGetDomainAttr([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array DomainIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceAttr))] out Array DomainAttrs);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(214)]
        public virtual extern int BulkGetSurfaceAttr([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array SurfaceIDs, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceAttr))] out Array SurfaceAttrs);

        /// <summary>
        /// Nodal supports come back as RBulkNodalSupportSpringParams records, a different layout
        /// from the member and domain support records below.
        /// </summary>
        [DispId(215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkGetNodesSupportAttr([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array SupportIDs, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RBulkNodalSupportSpringParams))] out Array NodalSupportAttrs);

        /// <summary>
        /// Member supports return RBulkMemberWSSupport records.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(216)]
        public virtual extern int BulkGetMemberSupportAttr([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array SupportIDs, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RBulkMemberWSSupport))] out Array MemberSupportAttrs);

        /// <summary>
        /// Domain supports return RBulkDomainSupport records. This one has no matching Override or
        /// Reset method in this class.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(217)]
        public virtual extern int BulkGetDomainSupportAttr([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array SupportIDs, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RBulkDomainSupport))] out Array DomainSupportAttrs);

        /// <summary>
        /// Same item-then-stage argument order as the other single-item activity queries, even
        /// though it is declared after the bulk reads.
        /// </summary>
        [DispId(218)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int IsNodeActive([In] int NodeIndex, [In] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// The Bulk*Active methods take only a stage index and pass no id list, so the length and
        /// order of IsActive are decided entirely by the COM side. The array is declared as a
        /// VT_RECORD SafeArray whose subtype is ELongBoolean.
        /// </summary>
        [DispId(219)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkNodeActive([In] int StageIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(ELongBoolean))] out Array IsActive);

        /// <summary>
        /// Same shape as BulkNodeActive: the callee allocates the output array and the caller
        /// passes no ids.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]
        public virtual extern int BulkLineActive([In] int StageIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(ELongBoolean))] out Array IsActive);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(221)]
        public virtual extern int BulkMemberActive([In] int StageIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(ELongBoolean))] out Array IsActive);

        [DispId(222)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkSurfaceActive([In] int StageIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(ELongBoolean))] out Array IsActive);

        [DispId(223)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkDomainActive([In] int StageIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(ELongBoolean))] out Array IsActive);

        [DispId(224)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkNodeSupportActive([In] int StageIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(ELongBoolean))] out Array IsActive);

        [DispId(225)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkMemberSupportActive([In] int StageIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(ELongBoolean))] out Array IsActive);

        [DispId(226)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkLinkActive([In] int StageIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(ELongBoolean))] out Array IsActive);

        /// <summary>
        /// Edge connections have a single-item query (IsEdgeConnectionActive) and this bulk form,
        /// but no attribute read or override methods in this class.
        /// </summary>
        [DispId(227)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkEdgeConnectionActive([In] int StageIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(ELongBoolean))] out Array IsActive);

        /// <summary>
        /// Returns two separate outputs, an EItemStageChange value and an ELongBoolean AttribChange
        /// flag, besides the int result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(228)]
        public virtual extern int LineStateChange([In] int LineIndex, [In] int StageIndex, out EItemStageChange StageChange, out ELongBoolean AttribChange);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(229)]
        public virtual extern int MemberStateChange([In] int MemberIndex, [In] int StageIndex, out EItemStageChange StageChange, out ELongBoolean AttribChange);

        /// <summary>
        /// Domain and surface versions share the same three-argument form as the line and member
        /// ones.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(230)]
        public virtual extern int DomainStateChange([In] int DomainIndex, [In] int StageIndex, out EItemStageChange StageChange, out ELongBoolean AttribChange);

        [DispId(231)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SurfaceStateChange([In] int SurfaceIndex, [In] int StageIndex, out EItemStageChange StageChange, out ELongBoolean AttribChange);

        /// <summary>
        /// Support state changes take a support index, and nodal and member supports have separate
        /// methods.
        /// </summary>
        [DispId(232)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int NodeSupportStateChange([In] int SupportIndex, [In] int StageIndex, out EItemStageChange StageChange, out ELongBoolean AttribChange);

        [DispId(233)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int MemberSupportStateChange([In] int SupportIndex, [In] int StageIndex, out EItemStageChange StageChange, out ELongBoolean AttribChange);

        /// <summary>
        /// LoadCases is out, so the callee allocates a SafeArray of 32-bit ints for the given
        /// stage.
        /// </summary>
        [DispId(234)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int ActiveLoadCases([In] int StageIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadCases);

        /// <summary>
        /// Same out-array pattern as ActiveLoadCases, but for load combinations.
        /// </summary>
        [DispId(235)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int ActiveLoadCombinations([In] int StageIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadCombinations);

        /// <summary>
        /// Takes no stage index. It returns a callee-allocated int array in CalculatedStages and a
        /// separate ELongBoolean in FinalStageCalculated.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(236)]
        public virtual extern int LinearStaticCalculatedStages([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array CalculatedStages, out ELongBoolean FinalStageCalculated);

        /// <summary>
        /// Name and Description are marshalled as BSTRs, and Color is passed as an unsigned 32-bit
        /// value without any conversion here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(237)]
        public virtual extern int Add([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][MarshalAs(UnmanagedType.BStr)] string Description, [In] uint Color);

        /// <summary>
        /// Takes the same arguments as Add, plus the index of the existing stage that the new one
        /// is placed before.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(238)]
        public virtual extern int InsertBefore([In] int StageIndex, [In][MarshalAs(UnmanagedType.BStr)] string Name, [In][MarshalAs(UnmanagedType.BStr)] string Description, [In] uint Color);

        [DispId(239)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int Delete([In] int StageIndex);

        /// <summary>
        /// Takes nothing but a stage index, so whatever this acts on is held by the COM object
        /// rather than passed in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(240)]
        public virtual extern int AddSelectedToStage([In] int StageIndex);

        [DispId(241)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int RemoveSelectedFromStage([In] int StageIndex);

        /// <summary>
        /// LoadCases is a caller-supplied int SafeArray passed by value with [In][Out]. The caller
        /// must build it before the call, and the callee does not allocate it.
        /// </summary>
        [DispId(242)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddPermLoadCases([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LoadCases);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(243)]
        public virtual extern int RemoveLoadCases([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LoadCases);

        /// <summary>
        /// Identifies the stage only by index. The stage after it is found on the COM side.
        /// </summary>
        [DispId(245)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int MergeStageWithNext([In] int StageIndex);

        /// <summary>
        /// The ids and the attribute records travel as two parallel SafeArrays. MemberAttrs is
        /// passed by ref, so the callee may replace the array reference itself. It uses
        /// RLineStageAttr, not the RLineAttr_V161 returned by BulkGetMemberAttr, so read results
        /// cannot be passed back here unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(247)]
        public virtual extern int BulkMemberAttrOverride([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array MemberIds, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineStageAttr))] ref Array MemberAttrs);

        /// <summary>
        /// Domain overrides take RSurfaceStageAttr records, a different type from the RSurfaceAttr
        /// records BulkGetDomainAttr returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(248)]
        public virtual extern int BulkDomainAttrOverride([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array DomainIds, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RSurfaceStageAttr))] ref Array DomainAttrs);

        /// <summary>
        /// Nodal support overrides use RNodalSupportStageAttr, paired with SupportIDs in the same
        /// way as the member overrides.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(250)]
        public virtual extern int BulkNodesSupportAttrOverride([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array SupportIDs, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RNodalSupportStageAttr))] ref Array NodalSupportAttrs);

        /// <summary>
        /// Member support overrides use RMemberSupportStageAttr records passed by ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(251)]
        public virtual extern int BulkMemberSupportAttrOverride([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array SupportIDs, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMemberSupportStageAttr))] ref Array MemberSupportAttrs);

        /// <summary>
        /// Name is out, so the callee allocates the BSTR and the caller's variable is overwritten.
        /// </summary>
        [DispId(252)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetName([In] int StageIndex, [MarshalAs(UnmanagedType.BStr)] out string Name);

        /// <summary>
        /// Name is passed by ref, so after the call the caller's string variable may hold a value
        /// set by the COM side.
        /// </summary>
        [DispId(253)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetName([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string Name);

        /// <summary>
        /// Same out-BSTR pattern as GetName.
        /// </summary>
        [DispId(254)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetDescription([In] int StageIndex, [MarshalAs(UnmanagedType.BStr)] out string Description);

        /// <summary>
        /// Same by-ref pattern as SetName, so the caller's Description variable may change.
        /// </summary>
        [DispId(255)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetDescription([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string Description);

        /// <summary>
        /// Same caller-built int array as AddPermLoadCases, used for the temporary list.
        /// </summary>
        [DispId(256)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddTempLoadCases([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LoadCases);

        /// <summary>
        /// Unlike ActiveLoadCases, this does not return a new array. The caller passes an existing
        /// SafeArray by value with [In][Out], and results can only come back through the marshaller
        /// copying into it.
        /// </summary>
        [DispId(257)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetPermLoadCases([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LoadCases);

        /// <summary>
        /// Same caller-supplied array pattern as GetPermLoadCases.
        /// </summary>
        [DispId(258)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetTempLoadCases([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LoadCases);

        /// <summary>
        /// Reset takes only the ids and no attribute records, so the matching Override record type
        /// is not involved.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(260)]
        public virtual extern int BulkMemberAttrReset([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array MemberIds);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(261)]
        public virtual extern int BulkDomainAttrReset([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array DomainIds);

        /// <summary>
        /// Same ids-only form for nodal supports.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(263)]
        public virtual extern int BulkNodesSupportAttrReset([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array SupportIDs);

        [DispId(264)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkMemberSupportAttrReset([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array SupportIDs);

        /// <summary>
        /// Takes two stage indexes and no other data.
        /// </summary>
        [DispId(266)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int Exchange([In] int StageIndex1, [In] int StageIndex2);

        /// <summary>
        /// Same signature as BulkGetLineAttr except that records are RLineAttr_V27 and the DispId
        /// is 267. The caller must read the output array with the struct type that matches the
        /// method it called.
        /// </summary>
        [DispId(267)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkGetLineAttr_V27([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineAttr_V27))] out Array LineAttrs);

        /// <summary>
        /// The member counterpart of BulkGetLineAttr_V27, sharing the RLineAttr_V27 record with
        /// lines in the same way as BulkGetMemberAttr shares RLineAttr_V161.
        /// </summary>
        [DispId(268)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkGetMemberAttr_V27([In] int StageIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array MemberIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineAttr_V27))] out Array MemberAttrs);
    }
}
