/*
 * Declares a COM interface through which managed code reads and edits the stages of a model that
 * lives in an external COM server. It covers per-item and bulk activity checks, per-stage
 * attribute reads with matching overrides and resets, load case assignment, stage naming, and
 * adding, inserting, deleting, merging and swapping stages. No member has a managed body and the
 * interface holds no fields, so all state sits in the server and every call crosses runtime
 * interop. All members except Add and LinearStaticCalculatedStages take at least one stage index.
 * Each member returns an int, and because none is marked PreserveSig, the runtime turns a failing
 * HRESULT into an exception.
 */
namespace AxisVM
{
    
    
    /// <summary>
    /// ComImport tells the runtime that a COM object implements this interface, and the Guid is the
    /// interface id the runtime asks that object for. Calls that use the vtable are bound by
    /// declaration order, so reordering, inserting or removing members shifts every later slot and
    /// breaks calls without any compile error. The DispId on each member is the number that
    /// late-bound callers use, so those values must also stay as they are.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.GuidAttribute("6951B71F-5DF4-445C-874A-E730532D7A47")]
    public interface IAxisVMStages
    {
        /// <summary>
        /// Takes a line index and a stage index by value and returns the answer through the out
        /// flag. Each call is a separate interop round trip, so checking every line of a stage this
        /// way costs one call per line, while BulkLineActive returns the whole stage in one call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        int IsLineActive([System.Runtime.InteropServices.InAttribute()] int LineIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// Same shape as IsLineActive but reads the member list. The index is passed straight to
        /// the server with no managed range check, so an out-of-range value can only fail on the
        /// server side and surface here as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        int IsMemberActive([System.Runtime.InteropServices.InAttribute()] int MemberIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// Per-surface activity query for one stage. The result is an ELongBoolean rather than a
        /// bool, so callers must compare it against that enum's values and not rely on any bool
        /// conversion.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        int IsSurfaceActive([System.Runtime.InteropServices.InAttribute()] int SurfaceIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// Per-domain activity query. Its bulk counterpart is BulkDomainActive, which returns the
        /// flags for every domain in the stage at once.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        int IsDomainActive([System.Runtime.InteropServices.InAttribute()] int DomainIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// Uses the same parameter name, SupportIndex, as IsMemberSupportActive, but this is a
        /// different method reading a different list, so an index that is valid for one list is not
        /// shown to be valid for the other.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        int IsNodeSupportActive([System.Runtime.InteropServices.InAttribute()] int SupportIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// Member-support counterpart of IsNodeSupportActive. For many supports,
        /// BulkMemberSupportActive returns the same kind of flag for the whole stage in one call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        int IsMemberSupportActive([System.Runtime.InteropServices.InAttribute()] int SupportIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// Link activity for a single link in a single stage. BulkLinkActive returns the stage-wide
        /// equivalent as an array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        int IsLinkActive([System.Runtime.InteropServices.InAttribute()] int LinkIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// Edge-connection activity for one item. Like every Is*Active member it writes only the
        /// out flag, and the int it returns is the call's own result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        int IsEdgeConnectionActive([System.Runtime.InteropServices.InAttribute()] int EdgeConnectionIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// LineIds goes in as a SAFEARRAY of 32-bit integers and carries both In and Out marks, so
        /// the server may read it and also write to it. LineAttrs is created by the server and
        /// returned through out, so the caller does not allocate it. Its elements are
        /// RLineAttr_V161 records that arrive boxed in a System.Array and must be cast to that
        /// struct to be read.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        int BulkGetLineAttr([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineAttr_V161))] out System.Array LineAttrs);

        /// <summary>
        /// Returns the same RLineAttr_V161 record type as BulkGetLineAttr, so one reading routine
        /// can handle both line and member results. The _V27 variant further down returns a
        /// different record and cannot share that routine.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        int BulkGetMemberAttr([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array MemberIds, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineAttr_V161))] out System.Array MemberAttrs);

        /// <summary>
        /// Domain attributes come back as RSurfaceAttr records, the same type that
        /// BulkGetSurfaceAttr returns. Casting an element to any other struct type throws an
        /// InvalidCastException.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        int BulkGetDomainAttr([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array DomainIds, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceAttr))] out System.Array DomainAttrs);

        /// <summary>
        /// Surface counterpart of BulkGetDomainAttr, with the same RSurfaceAttr element type. The
        /// id array is spelled SurfaceIDs here but follows the same In/Out SAFEARRAY convention.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        int BulkGetSurfaceAttr([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array SurfaceIDs, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceAttr))] out System.Array SurfaceAttrs);

        /// <summary>
        /// Node support attributes come back as RBulkNodalSupportSpringParams records. That type
        /// differs from RNodalSupportStageAttr, which BulkNodesSupportAttrOverride accepts, so
        /// results read here cannot be passed back unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        int BulkGetNodesSupportAttr([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array SupportIDs, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RBulkNodalSupportSpringParams))] out System.Array NodalSupportAttrs);

        /// <summary>
        /// Member support attributes come back as RBulkMemberWSSupport records. The override for
        /// member supports takes RMemberSupportStageAttr instead, so values have to be copied field
        /// by field between the two types.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        int BulkGetMemberSupportAttr([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array SupportIDs, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RBulkMemberWSSupport))] out System.Array MemberSupportAttrs);

        /// <summary>
        /// Domain support attributes arrive as RBulkDomainSupport records, using the same id-in,
        /// records-out pattern as the other BulkGet members.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        int BulkGetDomainSupportAttr([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array SupportIDs, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RBulkDomainSupport))] out System.Array DomainSupportAttrs);

        /// <summary>
        /// Single-node activity query for one stage. Its DispId sits among the bulk members, which
        /// has no effect because the number is matched by value and not by its position.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        int IsNodeActive([System.Runtime.InteropServices.InAttribute()] int NodeIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out ELongBoolean Active);

        /// <summary>
        /// Takes no id list and returns one ELongBoolean per entry. The entries carry no ids, so an
        /// element's position in the returned array is the only link back to the node it describes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        int BulkNodeActive([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ELongBoolean))] out System.Array IsActive);

        /// <summary>
        /// Stage-wide line flags in one interop call, matched to lines only by array position, the
        /// same way as BulkNodeActive.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(220)]
        int BulkLineActive([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ELongBoolean))] out System.Array IsActive);

        /// <summary>
        /// Member flags for the whole stage in one call. Use this instead of repeated
        /// IsMemberActive calls when most members have to be checked.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(221)]
        int BulkMemberActive([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ELongBoolean))] out System.Array IsActive);

        /// <summary>
        /// Surface flags for the stage. The server allocates the array, so the caller only declares
        /// the out variable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(222)]
        int BulkSurfaceActive([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ELongBoolean))] out System.Array IsActive);

        /// <summary>
        /// Domain flags for the stage. As with every Bulk*Active member, the caller has no control
        /// over which domains are included, because no id list is passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(223)]
        int BulkDomainActive([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ELongBoolean))] out System.Array IsActive);

        /// <summary>
        /// Node support flags for the given stage, returned as a server-created array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(224)]
        int BulkNodeSupportActive([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ELongBoolean))] out System.Array IsActive);

        /// <summary>
        /// Member support flags for the given stage, returned in one call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(225)]
        int BulkMemberSupportActive([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ELongBoolean))] out System.Array IsActive);

        /// <summary>
        /// Link flags for the given stage, read by position in the same way as the other
        /// Bulk*Active results.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(226)]
        int BulkLinkActive([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ELongBoolean))] out System.Array IsActive);

        /// <summary>
        /// Edge connection flags for the given stage. This is the bulk form of
        /// IsEdgeConnectionActive.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(227)]
        int BulkEdgeConnectionActive([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ELongBoolean))] out System.Array IsActive);

        /// <summary>
        /// Returns two separate facts in one call: an EItemStageChange for the line at this stage,
        /// and a flag for whether its attributes changed. A caller that only checks StageChange can
        /// miss an attribute-only change, so both outs must be read.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(228)]
        int LineStateChange([System.Runtime.InteropServices.InAttribute()] int LineIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out EItemStageChange StageChange, out ELongBoolean AttribChange);

        /// <summary>
        /// Member counterpart of LineStateChange, with the same pair of outputs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(229)]
        int MemberStateChange([System.Runtime.InteropServices.InAttribute()] int MemberIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out EItemStageChange StageChange, out ELongBoolean AttribChange);

        /// <summary>
        /// Domain counterpart of LineStateChange. The change kind and the attribute flag come back
        /// together and must be read together.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(230)]
        int DomainStateChange([System.Runtime.InteropServices.InAttribute()] int DomainIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out EItemStageChange StageChange, out ELongBoolean AttribChange);

        /// <summary>
        /// Surface counterpart of LineStateChange, taking the same index-plus-stage pair.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(231)]
        int SurfaceStateChange([System.Runtime.InteropServices.InAttribute()] int SurfaceIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out EItemStageChange StageChange, out ELongBoolean AttribChange);

        /// <summary>
        /// Node support counterpart of LineStateChange.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(232)]
        int NodeSupportStateChange([System.Runtime.InteropServices.InAttribute()] int SupportIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out EItemStageChange StageChange, out ELongBoolean AttribChange);

        /// <summary>
        /// Member support counterpart of LineStateChange. SupportIndex here refers to the member
        /// support list and not the node support list.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(233)]
        int MemberSupportStateChange([System.Runtime.InteropServices.InAttribute()] int SupportIndex, [System.Runtime.InteropServices.InAttribute()] int StageIndex, out EItemStageChange StageChange, out ELongBoolean AttribChange);

        /// <summary>
        /// The server creates and returns a SAFEARRAY of 32-bit load case numbers for the stage.
        /// The caller does not pass an array in, unlike GetPermLoadCases and GetTempLoadCases.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(234)]
        int ActiveLoadCases([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array LoadCases);

        /// <summary>
        /// Same out-array pattern as ActiveLoadCases, but it lists load combinations for the stage.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(235)]
        int ActiveLoadCombinations([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array LoadCombinations);

        /// <summary>
        /// Takes no stage index and reports across all stages at once: an array of stage numbers
        /// plus a separate flag for the final stage. That stage is reported apart from the array,
        /// so the flag must be checked on its own.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(236)]
        int LinearStaticCalculatedStages([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array CalculatedStages, out ELongBoolean FinalStageCalculated);

        /// <summary>
        /// Creates a stage from a name, a description and a 32-bit unsigned colour. The strings are
        /// marshalled as BSTRs, and the int result is the call's return value, whose meaning the
        /// signature does not state.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(237)]
        int Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Description, [System.Runtime.InteropServices.InAttribute()] uint Color);

        /// <summary>
        /// Takes the same three values as Add plus the index of the stage to insert before. Stages
        /// at and after that index may shift, so any stage indices the caller stored earlier should
        /// be re-read after this call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(238)]
        int InsertBefore([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Description, [System.Runtime.InteropServices.InAttribute()] uint Color);

        /// <summary>
        /// Takes only the stage index. Stage indices the caller holds may no longer point to the
        /// same stages afterwards, so re-query with GetName rather than relying on values stored
        /// before the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(239)]
        int Delete([System.Runtime.InteropServices.InAttribute()] int StageIndex);

        /// <summary>
        /// Takes no list of items, so the items it acts on come from state held in the COM server
        /// at the time of the call. That state has to be set up before calling.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(240)]
        int AddSelectedToStage([System.Runtime.InteropServices.InAttribute()] int StageIndex);

        /// <summary>
        /// Counterpart of AddSelectedToStage. It also relies on server-held state rather than on
        /// arguments, so the order of calls that set up that state matters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(241)]
        int RemoveSelectedFromStage([System.Runtime.InteropServices.InAttribute()] int StageIndex);

        /// <summary>
        /// Load case numbers go in as an In/Out SAFEARRAY of 32-bit integers. The matching reader
        /// is GetPermLoadCases.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(242)]
        int AddPermLoadCases([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LoadCases);

        /// <summary>
        /// The name carries no Perm or Temp qualifier, and it takes the same kind of load case
        /// array as both adders.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(243)]
        int RemoveLoadCases([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LoadCases);

        /// <summary>
        /// Takes a single stage index, and the next stage is taken by position. Like Delete, it can
        /// change which stage a later index refers to.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(245)]
        int MergeStageWithNext([System.Runtime.InteropServices.InAttribute()] int StageIndex);

        /// <summary>
        /// MemberAttrs is passed by ref with In and Out marks, so the server may replace the
        /// caller's array variable. Its element type is RLineStageAttr, not the RLineAttr_V161 that
        /// BulkGetMemberAttr returns, so values have to be converted between the two before
        /// writing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(247)]
        int BulkMemberAttrOverride([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array MemberIds, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineStageAttr))] ref System.Array MemberAttrs);

        /// <summary>
        /// Domain override taking RSurfaceStageAttr records by ref. The read side returns
        /// RSurfaceAttr, so the two arrays are not interchangeable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(248)]
        int BulkDomainAttrOverride([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array DomainIds, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceStageAttr))] ref System.Array DomainAttrs);

        /// <summary>
        /// Node support override taking RNodalSupportStageAttr records. The ids and attributes
        /// arrays are separate parameters, so their lengths must be kept consistent by the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(250)]
        int BulkNodesSupportAttrOverride([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array SupportIDs, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNodalSupportStageAttr))] ref System.Array NodalSupportAttrs);

        /// <summary>
        /// Member support override taking RMemberSupportStageAttr records by ref.
        /// BulkMemberSupportAttrReset undoes it for the given ids.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(251)]
        int BulkMemberSupportAttrOverride([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array SupportIDs, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RMemberSupportStageAttr))] ref System.Array MemberSupportAttrs);

        /// <summary>
        /// The BSTR the server returns is converted by the marshaller into a managed string in the
        /// out parameter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(252)]
        int GetName([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Name);

        /// <summary>
        /// Name is a ref BSTR with In and Out marks, so after the call the caller's variable can
        /// hold a different string from the one it passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(253)]
        int SetName([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Name);

        /// <summary>
        /// Reads the stage description into a managed string, following the same pattern as
        /// GetName.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(254)]
        int GetDescription([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Description);

        /// <summary>
        /// Like SetName, the ref string may be replaced on return, so re-read the variable instead
        /// of assuming it is unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(255)]
        int SetDescription([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Description);

        /// <summary>
        /// Temporary counterpart of AddPermLoadCases, using the same In/Out array convention.
        /// GetTempLoadCases reads these back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(256)]
        int AddTempLoadCases([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LoadCases);

        /// <summary>
        /// Unlike ActiveLoadCases, LoadCases is a by-value In/Out array and not an out parameter,
        /// so the caller must pass an existing array object, not an unassigned variable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(257)]
        int GetPermLoadCases([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LoadCases);

        /// <summary>
        /// Uses the same caller-supplied array convention as GetPermLoadCases, for the temporary
        /// load cases.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(258)]
        int GetTempLoadCases([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LoadCases);

        /// <summary>
        /// Takes only ids, so it carries no attribute values. It is paired with
        /// BulkMemberAttrOverride for the same stage index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(260)]
        int BulkMemberAttrReset([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array MemberIds);

        /// <summary>
        /// Domain counterpart of BulkMemberAttrReset, paired with BulkDomainAttrOverride.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(261)]
        int BulkDomainAttrReset([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array DomainIds);

        /// <summary>
        /// Node support reset, paired with BulkNodesSupportAttrOverride.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(263)]
        int BulkNodesSupportAttrReset([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array SupportIDs);

        /// <summary>
        /// Member support reset, paired with BulkMemberSupportAttrOverride.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(264)]
        int BulkMemberSupportAttrReset([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array SupportIDs);

        /// <summary>
        /// Takes two stage indices. As with Delete and MergeStageWithNext, stage indices cached
        /// before the call should be re-checked afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(266)]
        int Exchange([System.Runtime.InteropServices.InAttribute()] int StageIndex1, [System.Runtime.InteropServices.InAttribute()] int StageIndex2);

        /// <summary>
        /// Takes the same arguments as BulkGetLineAttr but fills the array with RLineAttr_V27
        /// records. The caller must cast elements to the struct that matches the method it called,
        /// because casting to RLineAttr_V161 here throws an InvalidCastException.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(267)]
        int BulkGetLineAttr_V27([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineAttr_V27))] out System.Array LineAttrs);

        /// <summary>
        /// Member variant that returns RLineAttr_V27 records. It cannot share a reading routine
        /// with BulkGetMemberAttr, which returns RLineAttr_V161.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(268)]
        int BulkGetMemberAttr_V27([System.Runtime.InteropServices.InAttribute()] int StageIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array MemberIds, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineAttr_V27))] out System.Array MemberAttrs);
    }
}
