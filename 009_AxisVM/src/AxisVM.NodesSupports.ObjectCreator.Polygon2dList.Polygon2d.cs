/*
 * Declares managed views of COM interfaces so .NET code can work with nodal supports and 2D
 * polygon geometry held by a COM server. None of the members has a body: each call goes through
 * the runtime's interop layer to the COM object behind a runtime-callable wrapper. Geometry is
 * built by getting line, polygon and polygon-list objects from the object creator. Lines are then
 * added to a polygon with AddLine and polygons to a list with Add, and both are read back by
 * position. The nodal-support interface addresses items by an int Index, and most of its members
 * pass structs by reference. A separate dispatch-only interface declares the Deleted, Cleared and
 * Error callbacks, and three delegate types repeat their signatures for .NET handlers.
 */
namespace AxisVM
{
    /// <summary>
    /// InterfaceIsIDispatch makes this a dispatch-only sink, so a COM source reaches these members
    /// through IDispatch::Invoke by DispId, not by vtable slot. Declaration order therefore does
    /// not matter here. The DispId values must stay as the source fires them: 202 for Deleted, 201
    /// for Cleared and 203 for Error.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.Guid("10B7A03D-D940-43D3-AB4C-C166A43484B6")]
    public interface IAxisVMNodesSupportsEvents
    {
        /// <summary>
        /// The only payload is an int Index marked In, so a handler gets the position and nothing
        /// else about the item.
        /// </summary>
        [System.Runtime.InteropServices.DispId(202)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Deleted([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Takes no arguments, so a handler learns only that the callback fired and has to query
        /// the collection again to see its state.
        /// </summary>
        [System.Runtime.InteropServices.DispId(201)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Cleared();

        /// <summary>
        /// Index and ErrorCode arrive as two plain ints, and nothing in these declarations maps
        /// ErrorCode values to meanings.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Error([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);
    }

    /// <summary>
    /// Each delegate repeats the parameter list of the event-interface member whose name it ends
    /// with, so one handler method can satisfy both. ComVisible(false) keeps the delegates out of
    /// what COM clients see of this assembly.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMNodesSupportsEvents_DeletedEventHandler([System.Runtime.InteropServices.InAttribute()] int Index);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMNodesSupportsEvents_ClearedEventHandler();

    /// <summary>
    /// Parameter order is Index then ErrorCode, the same as in Error at DispId 203; both are ints,
    /// so swapping them compiles without complaint.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMNodesSupportsEvents_ErrorEventHandler([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);

    /// <summary>
    /// IAxisVMNodesSupports
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    [System.Runtime.InteropServices.Guid("68C4AD5D-9FA3-48A4-809A-733DC6F3AB52")]
    public interface IAxisVMNodesSupports
    {
        /// <summary>
        /// With no InterfaceType attribute, the runtime treats this ComImport interface as dual, so
        /// early-bound calls use vtable slots in declaration order. Reordering, inserting or
        /// removing members therefore shifts every later slot, even though each member also carries
        /// a DispId for late-bound callers. Without PreserveSig, a failing HRESULT is raised as a
        /// COMException, and the declared int or enum return is the method's retval output.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_DomainId2([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Returns ELongBoolean rather than bool, so callers compare the result against that enum's
        /// members instead of using it as a condition directly.
        /// </summary>
        [System.Runtime.InteropServices.DispId(204)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        ELongBoolean get_HasStiffnessCalcParams([System.Runtime.InteropServices.InAttribute()] int Index);

        [System.Runtime.InteropServices.DispId(205)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        ELongBoolean get_HasFooting([System.Runtime.InteropServices.InAttribute()] int Index);

        [System.Runtime.InteropServices.DispId(206)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        EPadFootingType get_FootingType([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Takes a UID where the surrounding getters take an Index. get_UID at DispId 217 has the
        /// reverse signature, with an int Index in and an int out.
        /// </summary>
        [System.Runtime.InteropServices.DispId(207)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_IndexOfUID([System.Runtime.InteropServices.InAttribute()] int UID);

        /// <summary>
        /// The short attribute name In is the same type as InAttribute, so this parameter marshals
        /// exactly like the others.
        /// </summary>
        [System.Runtime.InteropServices.DispId(208)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_LineId([System.Runtime.InteropServices.In] int Index);

        /// <summary>
        /// The result is marshaled as a BSTR and converted by the interop layer into a managed
        /// string, which also releases the native string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(209)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string get_Name([System.Runtime.InteropServices.InAttribute()] int Index);

        [System.Runtime.InteropServices.DispId(210)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_NodeId([System.Runtime.InteropServices.InAttribute()] int Index);

        [System.Runtime.InteropServices.DispId(211)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_ReferenceId([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// get_Selected and set_Selected share DispId 213 because in IDispatch a property's read
        /// and write use one DispId, told apart by invoke flags. They are written as methods
        /// because a C# property other than an indexer cannot take the Index parameter.
        /// </summary>
        [System.Runtime.InteropServices.DispId(213)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        ELongBoolean get_Selected([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Writes one item's flag by Index; SelectAll at DispId 233 takes the same ELongBoolean
        /// type for the whole collection.
        /// </summary>
        [System.Runtime.InteropServices.DispId(213)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_Selected([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] ELongBoolean Value);

        [System.Runtime.InteropServices.DispId(214)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        ENodalSupportType get_SupportType([System.Runtime.InteropServices.InAttribute()] int Index);

        [System.Runtime.InteropServices.DispId(215)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_SurfaceId1([System.Runtime.InteropServices.InAttribute()] int Index);

        [System.Runtime.InteropServices.DispId(216)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_SurfaceId2([System.Runtime.InteropServices.InAttribute()] int Index);

        [System.Runtime.InteropServices.DispId(217)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_UID([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// A ref struct marked both In and Out is copied to the server before the call and copied
        /// back afterwards. The caller reads the filled values from the same variable it passed.
        /// </summary>
        [System.Runtime.InteropServices.DispId(218)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetStiffnesses([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RStiffnesses Stiffness);

        [System.Runtime.InteropServices.DispId(219)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetNonLinearity([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNonLinearity NonLinearity);

        [System.Runtime.InteropServices.DispId(220)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetResistances([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RResistances Resistances);

        [System.Runtime.InteropServices.DispId(221)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetStiffnessCalcParams([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNodalSupportStiffParams StiffnessParams);

        /// <summary>
        /// Although this is a setter, StiffnessParams is also marked Out, so the passed variable
        /// may hold different values after the call than before.
        /// </summary>
        [System.Runtime.InteropServices.DispId(222)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetStiffnessCalcParams([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNodalSupportStiffParams StiffnessParams);

        /// <summary>
        /// The three structs go in and come back out as in the getters, while NodeId is passed by
        /// value. The Add variants at DispIds 224 to 226 take the same three structs plus further
        /// int ids, and differ only in which ids they require.
        /// </summary>
        [System.Runtime.InteropServices.DispId(223)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddNodalGlobal([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RStiffnesses Stiffness, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNonLinearity NonLinearity, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RResistances Resistances, [System.Runtime.InteropServices.InAttribute()] int NodeId);

        [System.Runtime.InteropServices.DispId(224)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddNodalMemberRelative([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RStiffnesses Stiffness, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNonLinearity NonLinearity, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RResistances Resistances, [System.Runtime.InteropServices.InAttribute()] int NodeId, [System.Runtime.InteropServices.InAttribute()] int MemberID);

        /// <summary>
        /// NodeId, MemberID, DomainId1 and DomainId2 are all plain ints in this fixed order.
        /// Swapping two of them compiles, and the compiler cannot catch the mistake.
        /// </summary>
        [System.Runtime.InteropServices.DispId(225)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddNodalDomainRelative([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RStiffnesses Stiffness, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNonLinearity NonLinearity, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RResistances Resistances, [System.Runtime.InteropServices.InAttribute()] int NodeId, [System.Runtime.InteropServices.InAttribute()] int MemberID, [System.Runtime.InteropServices.InAttribute()] int DomainId1, [System.Runtime.InteropServices.InAttribute()] int DomainId2);

        [System.Runtime.InteropServices.DispId(226)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddNodalReferenceRelative([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RStiffnesses Stiffness, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNonLinearity NonLinearity, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RResistances Resistances, [System.Runtime.InteropServices.InAttribute()] int NodeId, [System.Runtime.InteropServices.InAttribute()] int MemberID, [System.Runtime.InteropServices.InAttribute()] int ReferenceId);

        /// <summary>
        /// Removes by position, while DeleteSelected below takes no arguments and acts on whatever
        /// is currently selected.
        /// </summary>
        [System.Runtime.InteropServices.DispId(227)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Delete([System.Runtime.InteropServices.InAttribute()] int Index);

        [System.Runtime.InteropServices.DispId(228)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int DeleteSelected();

        /// <summary>
        /// The 3x3 matrix struct is filled through the same copy-in, copy-out ref passing as the
        /// other Get methods.
        /// </summary>
        [System.Runtime.InteropServices.DispId(229)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetTrMatrix([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RMatrix3x3 TrMatrix);

        /// <summary>
        /// ItemIds is a pure out SAFEARRAY of 32-bit ints (VT_I4), so the interop layer allocates
        /// it and nothing needs to be prepared beforehand. It arrives typed only as System.Array,
        /// so callers must cast or index it themselves.
        /// </summary>
        [System.Runtime.InteropServices.DispId(230)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetSelectedItemIds([System.Runtime.InteropServices.OutAttribute(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIds);

        /// <summary>
        /// NewBase goes as an int and FormatStr as a BSTR. Both are input only, and the int result
        /// is the only thing returned.
        /// </summary>
        [System.Runtime.InteropServices.DispId(231)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int RenameSelected([System.Runtime.InteropServices.InAttribute()] int NewBase, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatStr);

        [System.Runtime.InteropServices.DispId(232)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetNodalSupportID([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Acts on every item at once; the ELongBoolean argument chooses between selecting and
        /// clearing the selection.
        /// </summary>
        [System.Runtime.InteropServices.DispId(233)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SelectAll([System.Runtime.InteropServices.InAttribute()] ELongBoolean Select);

        [System.Runtime.InteropServices.DispId(234)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetStiffnesses([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RStiffnesses Stiffness);

        [System.Runtime.InteropServices.DispId(235)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetNonLinearity([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNonLinearity NonLinearity);

        [System.Runtime.InteropServices.DispId(236)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetResistances([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RResistances Resistances);

        /// <summary>
        /// Fills an RPadFootingParams struct for one Index. The sibling at DispId 239 needs its own
        /// struct type.
        /// </summary>
        [System.Runtime.InteropServices.DispId(237)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetFootingParams([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RPadFootingParams FootingParams);

        /// <summary>
        /// Takes RPadFootingParams_V153, a different struct type from the one used at DispId 237,
        /// so a variable declared for one cannot be passed to the other.
        /// </summary>
        [System.Runtime.InteropServices.DispId(239)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetFootingParams_V153([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RPadFootingParams_V153 FootingParams);

        /// <summary>
        /// One RNodalSupportSpringParams struct takes the place of the three separate structs used
        /// by AddNodalGlobal at DispId 223. It is still passed by ref and copied back after the
        /// call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(240)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddNodalGlobal_V153([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNodalSupportSpringParams NodalSupportSpringParams, [System.Runtime.InteropServices.InAttribute()] int NodeId);

        [System.Runtime.InteropServices.DispId(241)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddNodalMemberRelative_V153([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNodalSupportSpringParams NodalSupportSpringParams, [System.Runtime.InteropServices.InAttribute()] int NodeId, [System.Runtime.InteropServices.InAttribute()] int MemberID);

        /// <summary>
        /// Seven arguments follow the struct in a fixed order of NodeId, MemberID, SurfaceId1,
        /// SurfaceId2, DomainId1 and DomainId2, all ints, so the order has to be kept by hand.
        /// </summary>
        [System.Runtime.InteropServices.DispId(242)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddNodalDomainRelative_V153([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNodalSupportSpringParams NodalSupportSpringParams, [System.Runtime.InteropServices.InAttribute()] int NodeId, [System.Runtime.InteropServices.InAttribute()] int MemberID, [System.Runtime.InteropServices.InAttribute()] int SurfaceId1, [System.Runtime.InteropServices.InAttribute()] int SurfaceId2, [System.Runtime.InteropServices.InAttribute()] int DomainId1, [System.Runtime.InteropServices.InAttribute()] int DomainId2);

        [System.Runtime.InteropServices.DispId(243)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddNodalReference_V153([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNodalSupportSpringParams NodalSupportSpringParams, [System.Runtime.InteropServices.InAttribute()] int NodeId, [System.Runtime.InteropServices.InAttribute()] int ReferenceId);

        /// <summary>
        /// ReferenceIdx and ReferenceIdz share their names with the readers get_ReferenceIdx and
        /// get_ReferenceIdz at DispIds 249 and 250, which take an Index instead.
        /// </summary>
        [System.Runtime.InteropServices.DispId(244)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddNodalLocal_V153([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNodalSupportSpringParams NodalSupportSpringParams, [System.Runtime.InteropServices.InAttribute()] int NodeId, [System.Runtime.InteropServices.InAttribute()] int ReferenceIdx, [System.Runtime.InteropServices.InAttribute()] int ReferenceIdz);

        /// <summary>
        /// Returns the struct by value, so changing a field of the result does nothing on the
        /// server by itself. For example, read the struct for Index 3, change one field on the
        /// local copy, then pass that copy to set_SpringParams with Index 3.
        /// </summary>
        [System.Runtime.InteropServices.DispId(245)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        RNodalSupportSpringParams get_SpringParams([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Shares DispId 245 with get_SpringParams as the write half of one indexed property. The
        /// struct is passed by value with In only, so nothing is copied back.
        /// </summary>
        [System.Runtime.InteropServices.DispId(245)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_SpringParams([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.In] RNodalSupportSpringParams Value);

        [System.Runtime.InteropServices.DispId(246)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddIsolator([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref RNodalSupportSpringParams NodalSupportSpringParams, [System.Runtime.InteropServices.InAttribute()] int NodeId);

        /// <summary>
        /// NodalSupports must be a SAFEARRAY of VT_RECORD whose element type is
        /// RBulkNodalSupportSpringParams, as SafeArrayUserDefinedSubType fixes. Indexes comes back
        /// as a separate VT_I4 SAFEARRAY typed only as System.Array.
        /// </summary>
        [System.Runtime.InteropServices.DispId(247)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int BulkAdd([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RBulkNodalSupportSpringParams))] System.Array NodalSupports, [System.Runtime.InteropServices.OutAttribute(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array Indexes);

        [System.Runtime.InteropServices.DispId(248)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_MemberID([System.Runtime.InteropServices.InAttribute()] int Index);

        [System.Runtime.InteropServices.DispId(249)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_ReferenceIdx([System.Runtime.InteropServices.InAttribute()] int Index);

        [System.Runtime.InteropServices.DispId(250)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_ReferenceIdz([System.Runtime.InteropServices.InAttribute()] int Index);
    }

    /// <summary>
    /// IAxisVMObjectCreator
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    [System.Runtime.InteropServices.Guid("A54216E8-9464-4C89-86E9-BF5469076168")]
    public interface IAxisVMObjectCreator
    {
        /// <summary>
        /// Each factory method takes no arguments and returns a COM object marshaled as an
        /// interface pointer. NewLine2d and NewPolygon2d supply the objects that AddLine and Add
        /// accept. The same dual-interface rule holds here: member order fixes the vtable layout.
        /// </summary>
        [System.Runtime.InteropServices.DispId(201)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        AxisVMLine2d NewLine2d();

        [System.Runtime.InteropServices.DispId(202)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        AxisVMPolygon2d NewPolygon2d();

        /// <summary>
        /// Returns an empty-argument-built list object whose Add, Delete, Clear, Count and indexer
        /// are declared in IAxisVMPolygon2dList.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        AxisVMPolygon2dList NewPolygon2dList();

        [System.Runtime.InteropServices.DispId(204)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        AxisVMLines3d NewLines3d();

        [System.Runtime.InteropServices.DispId(205)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        AxisVMMovingLoadOnBeam NewMovingLoadOnBeam();

        [System.Runtime.InteropServices.DispId(206)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        AxisVMMovingLoadOnDomain NewMovingLoadOnDomain();
    }

    /// <summary>
    /// IAxisVMPolygon2dList
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    [System.Runtime.InteropServices.Guid("8FDD0046-ED87-4CE4-B44A-AB84FAB1FED5")]
    public interface IAxisVMPolygon2dList
    {
        /// <summary>
        /// Takes the polygon as an interface pointer and returns an int. A list is filled through
        /// Add and read back through Count and the default indexer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Add([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] AxisVMPolygon2d Polygon);

        /// <summary>
        /// Returns ELongBoolean, unlike Delete at DispId 227 of the nodal-support interface, which
        /// returns int, so the outcome is read from that enum value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(204)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        ELongBoolean Delete([System.Runtime.InteropServices.InAttribute()] int Index);

        [System.Runtime.InteropServices.DispId(205)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Clear();
        /// <summary>
        /// Declared as a plain read-only property because it takes no parameter. The runtime
        /// wrapper supplies its implementation just as for the methods marked InternalCall.
        /// </summary>
        [System.Runtime.InteropServices.DispId(206)]
        int Count { get; }
        /// <summary>
        /// DispId 0 is DISPID_VALUE, the default member, so late-bound clients can call it without
        /// naming it. In C# it is the read-only indexer list[i], because only get is declared.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0)]
        AxisVMPolygon2d this[[System.Runtime.InteropServices.In] int Index] { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
    }

    /// <summary>
    /// IAxisVMPolygon2d
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    [System.Runtime.InteropServices.Guid("E722662D-C6CE-4F89-B606-153A221A556E")]
    public interface IAxisVMPolygon2d
    {
        /// <summary>
        /// Takes a line object as an interface pointer and returns an int; DeleteLine and get_Line
        /// address lines by an int Index.
        /// </summary>
        [System.Runtime.InteropServices.DispId(204)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddLine([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] AxisVMLine2d Line);

        [System.Runtime.InteropServices.DispId(205)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        ELongBoolean DeleteLine([System.Runtime.InteropServices.InAttribute()] int Index);

        [System.Runtime.InteropServices.DispId(206)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Clear();

        /// <summary>
        /// Compares this polygon with the polygon passed as Poly, with a double Eps passed
        /// alongside by value, and returns an EPolyRelation value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(207)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        EPolyRelation PolyRelation([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] AxisVMPolygon2d Poly, [System.Runtime.InteropServices.InAttribute()] double Eps);

        /// <summary>
        /// Gives the line data in one call as a SAFEARRAY of RLine2D records, rather than one COM
        /// object per line as get_Line does. The array arrives typed only as System.Array.
        /// </summary>
        [System.Runtime.InteropServices.DispId(208)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int BulkGetLineData([System.Runtime.InteropServices.OutAttribute(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLine2D))] out System.Array LineData);
        /// <summary>
        /// A read-only property without a parameter, so it can be a C# property, whereas get_Line
        /// needs an Index and is written as a method.
        /// </summary>
        [System.Runtime.InteropServices.DispId(209)]
        int LineCount { get; }
        /// <summary>
        /// An indexed read written as a method because C# properties other than indexers cannot
        /// take parameters. The result is marshaled as an interface pointer to a line object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(210)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        AxisVMLine2d get_Line([System.Runtime.InteropServices.In] int Index);
    }
}
