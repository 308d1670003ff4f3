/*
 * Declares the managed COM contract for a host application's collection of line supports attached
 * to members and domain edges, plus the events that collection raises. The main dual interface
 * reads and writes per-item data by an Index, maps UIDs to and from indexes, and adds supports
 * singly or in bulk. Getters fill caller-owned structs passed by ref. Selection state set through
 * set_Selected or SelectAll feeds GetSelectedItemIds, DeleteSelected and RenameSelected. No code
 * runs here: every method is an extern call the runtime routes into the COM object, and three
 * delegates mirror the event signatures for managed handlers.
 */
namespace AxisVM {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The Guid is the interface IID. With ComImport and no InterfaceType attribute, the interface
    /// defaults to dual, so early-bound calls go through vtable slots in declaration order.
    /// Inserting, removing or reordering members shifts every later slot and sends calls to the
    /// wrong native method, while late-bound callers depend on the DispIds instead.
    /// </summary>
    [Guid("0478FC42-DD27-439A-87A4-7299CEA6ADA7")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [ComImport()]
    public interface IAxisVMMembersSupports {
        
        /// <summary>
        /// SpecialName with a get_ prefix and an argument makes this an indexed property accessor
        /// exposed as a method. Index picks the item, and the answer comes back as ELongBoolean
        /// rather than bool.
        /// </summary>
        [DispId(203)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        ELongBoolean get_HasFooting([MarshalAs(UnmanagedType.I4)] [In()] int Index);
        
        [DispId(204)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        EPadFootingType get_FootingType([MarshalAs(UnmanagedType.I4)] [In()] int Index);
        
        /// <summary>
        /// Translates a UID into the Index that the other per-item members take, and get_UID goes
        /// the other way.
        /// </summary>
        [DispId(205)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int get_IndexOfUID([MarshalAs(UnmanagedType.I4)] [In()] int UID);
        
        /// <summary>
        /// The name arrives as a BSTR, which the marshaller converts to a managed string and
        /// releases.
        /// </summary>
        [DispId(206)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name([MarshalAs(UnmanagedType.I4)] [In()] int Index);
        
        [DispId(207)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int get_MemberID([MarshalAs(UnmanagedType.I4)] [In()] int Index);
        
        /// <summary>
        /// AnalysisType is an enum marshalled as a 32-bit integer, so the section count is asked
        /// for per item and per analysis type.
        /// </summary>
        [DispId(208)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int get_SectionCount([MarshalAs(UnmanagedType.I4)] [In()] int Index, [MarshalAs(UnmanagedType.I4)] [In()] EAnalysisType AnalysisType);
        
        /// <summary>
        /// get_Selected and set_Selected share DispId 210, which pairs them as one read-write
        /// indexed property under late binding.
        /// </summary>
        [DispId(210)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        ELongBoolean get_Selected([MarshalAs(UnmanagedType.I4)] [In()] int Index);
        
        /// <summary>
        /// Following the COM property-put convention, the new value comes after the Index argument.
        /// </summary>
        [DispId(210)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Selected([MarshalAs(UnmanagedType.I4)] [In()] int Index, [In()] ELongBoolean Value);
        
        [DispId(211)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        ELineSupportType get_SupportType([MarshalAs(UnmanagedType.I4)] [In()] int Index);
        
        [DispId(212)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int get_UID([MarshalAs(UnmanagedType.I4)] [In()] int Index);
        
        /// <summary>
        /// The out SAFEARRAY of VT_I4 reaches the caller as a System.Array of 32-bit integers, so
        /// it has to be cast or enumerated before its elements are used.
        /// </summary>
        [DispId(213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int GetLineSupportIds([MarshalAs(UnmanagedType.I4)] [In()] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array LineSupportIds);
        
        /// <summary>
        /// Because the parameter is marked In and Out by ref, the caller's struct is copied to the
        /// server and the server's copy is marshalled back over it. The struct must therefore be
        /// initialised before the call.
        /// </summary>
        [DispId(214)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int GetStiffnesses([MarshalAs(UnmanagedType.I4)] [In()] int Index, [In()] [Out()] ref RStiffnesses Stiffness);
        
        [DispId(215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int GetNonLinearity([MarshalAs(UnmanagedType.I4)] [In()] int Index, [In()] [Out()] ref RNonLinearity NonLinearity);
        
        [DispId(216)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int GetResistances([MarshalAs(UnmanagedType.I4)] [In()] int Index, [In()] [Out()] ref RResistances Resistances);
        
        [DispId(217)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int GetStiffnessCalcParams([MarshalAs(UnmanagedType.I4)] [In()] int Index, [In()] [Out()] ref RLineSupportStiffParams StiffnessParams);
        
        /// <summary>
        /// Although this is a setter, the struct is still In and Out, so after the call the
        /// caller's struct holds whatever the server left in it.
        /// </summary>
        [DispId(218)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int SetStiffnessCalcParams([MarshalAs(UnmanagedType.I4)] [In()] int Index, [In()] [Out()] ref RLineSupportStiffParams StiffnessParams);
        
        /// <summary>
        /// Takes no Index and covers the whole current selection, so it reflects earlier
        /// set_Selected and SelectAll calls.
        /// </summary>
        [DispId(219)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIds);
        
        [DispId(220)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int GetTrMatrix([MarshalAs(UnmanagedType.I4)] [In()] int Index, [In()] [Out()] ref RMatrix3x3 TrMatrix);
        
        [DispId(221)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int GetFootingDimensions([MarshalAs(UnmanagedType.I4)] [In()] int Index, [In()] [Out()] ref RPadFootingDimensions Dimensions);
        
        [DispId(222)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int GetFootingParams([MarshalAs(UnmanagedType.I4)] [In()] int Index, [In()] [Out()] ref RPadFootingParams FootingParams);
        
        /// <summary>
        /// Member supports take the XYZ variants of the stiffness, non-linearity and resistance
        /// structs. AddDomainEdgeSupport instead takes the plain variants together with a
        /// SupportType and two domain ids.
        /// </summary>
        [DispId(224)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int AddMembersSupport([MarshalAs(UnmanagedType.I4)] [In()] int MemberID, [In()] [Out()] ref RStiffnessesXYZ StiffnessesXYZ, [In()] [Out()] ref RNonLinearityXYZ NonLinearityXYZ, [In()] [Out()] ref RResistancesXYZ ResistancesXYZ);
        
        [DispId(225)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int AddDomainEdgeSupport([MarshalAs(UnmanagedType.I4)] [In()] int MemberID, [MarshalAs(UnmanagedType.I4)] [In()] ELineSupportType SupportType, [In()] [Out()] ref RStiffnesses Stiffnesses, [In()] [Out()] ref RNonLinearity NonLinearity, [In()] [Out()] ref RResistances Resistances, [MarshalAs(UnmanagedType.I4)] [In()] int DomainId1, [MarshalAs(UnmanagedType.I4)] [In()] int DomainId2);
        
        [DispId(226)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int Delete([MarshalAs(UnmanagedType.I4)] [In()] int Index);
        
        [DispId(227)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int DeleteSelected();
        
        [DispId(228)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int RenameSelected([MarshalAs(UnmanagedType.I4)] [In()] int NewBase, [MarshalAs(UnmanagedType.BStr)] [In()] string FormatStr);
        
        [DispId(229)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int SelectAll([In()] ELongBoolean Select);
        
        [DispId(230)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int SetStiffnesses([MarshalAs(UnmanagedType.I4)] [In()] int Index, [In()] [Out()] ref RStiffnesses Stiffness);
        
        [DispId(231)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int SetNonLinearity([MarshalAs(UnmanagedType.I4)] [In()] int Index, [In()] [Out()] ref RNonLinearity NonLinearity);
        
        [DispId(232)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int SetResistances([MarshalAs(UnmanagedType.I4)] [In()] int Index, [In()] [Out()] ref RResistances Resistances);
        
        /// <summary>
        /// Works like AddDomainEdgeSupport, but a ReferenceId replaces the SupportType argument,
        /// and get_ReferenceId reads that id back per Index.
        /// </summary>
        [DispId(233)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int AddDomainEdgeRefSupport([MarshalAs(UnmanagedType.I4)] [In()] int MemberID, [MarshalAs(UnmanagedType.I4)] [In()] int ReferenceId, [In()] [Out()] ref RStiffnesses Stiffnesses, [In()] [Out()] ref RNonLinearity NonLinearity, [In()] [Out()] ref RResistances Resistances, [MarshalAs(UnmanagedType.I4)] [In()] int DomainId1, [MarshalAs(UnmanagedType.I4)] [In()] int DomainId2);
        
        [DispId(234)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int get_ReferenceId([MarshalAs(UnmanagedType.I4)] [In()] int Index);
        
        /// <summary>
        /// Fills an RLinearFootingParams, whereas GetFootingParams fills an RPadFootingParams, so
        /// the struct the caller needs decides which method to call.
        /// </summary>
        [DispId(235)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int GetFootingParams_V153([MarshalAs(UnmanagedType.I4)] [In()] int Index, [In()] [Out()] ref RLinearFootingParams FootingParams);
        
        /// <summary>
        /// The SAFEARRAY of VT_RECORD needs SafeArrayUserDefinedSubType so the marshaller can
        /// describe each element as an RBulkMemberSupport record. The array passed in must hold
        /// that struct type, and the indexes of the added items come back as a VT_I4 array.
        /// </summary>
        [DispId(236)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int BulkAdd([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RBulkMemberSupport))] [In()] System.Array MemberSupports, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array Indexes);
        
        /// <summary>
        /// ShearStiffness is a plain double passed by value, unlike the ref structs around it.
        /// </summary>
        [DispId(237)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int AddPasternakSupport([MarshalAs(UnmanagedType.I4)] [In()] int MemberID, [In()] [Out()] ref RStiffnessesXYZ StiffnessesXYZ, [In()] double ShearStiffness, [In()] [Out()] ref RNonLinearityXYZ NonLinearityXYZ, [In()] [Out()] ref RResistancesXYZ ResistancesXYZ);
        
        [DispId(239)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int AddDomainEdgePasternakSupport([MarshalAs(UnmanagedType.I4)] [In()] int MemberID, [MarshalAs(UnmanagedType.I4)] [In()] ELineSupportType SupportType, [In()] [Out()] ref RStiffnesses Stiffnesses, [In()] double ShearStiffness, [In()] [Out()] ref RNonLinearity NonLinearity, [In()] [Out()] ref RResistances Resistances, [MarshalAs(UnmanagedType.I4)] [In()] int DomainId1, [MarshalAs(UnmanagedType.I4)] [In()] int DomainId2);
        
        /// <summary>
        /// The stiffness comes back through the In and Out double, so the caller's starting value
        /// is sent and then replaced. The setter below takes its value by plain value instead.
        /// </summary>
        [DispId(240)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int GetPasternakStiffness([MarshalAs(UnmanagedType.I4)] [In()] int MemberID, [In()] [Out()] ref double Value);
        
        [DispId(241)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int SetPasternakStiffness([MarshalAs(UnmanagedType.I4)] [In()] int MemberID, [In()] double Value);
        
        /// <summary>
        /// Same shape as BulkAdd, but each record must be an RBulkMemberWSSupport so the marshaller
        /// builds the matching record description.
        /// </summary>
        [DispId(242)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int BulkAddPasternak([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RBulkMemberWSSupport))] [In()] System.Array MemberSupports, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array Indexes);

        /// <summary>
        /// Reads the first domain id stored for the item at Index, and get_DomainId2 reads the
        /// second.
        /// </summary>
        [DispId(243)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int get_DomainId1([MarshalAs(UnmanagedType.I4)] [In()] int Index);

        [DispId(244)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int get_DomainId2([MarshalAs(UnmanagedType.I4)] [In()] int Index);

        /// <summary>
        /// These surface-id accessors follow the same per-Index pattern as the domain-id pair
        /// above.
        /// </summary>
        [DispId(245)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int get_SurfaceId1([MarshalAs(UnmanagedType.I4)] [In()] int Index);

        [DispId(246)]
        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        int get_SurfaceId2([MarshalAs(UnmanagedType.I4)] [In()] int Index);
    }
    
    /// <summary>
    /// InterfaceIsIDispatch means the events are invoked only through IDispatch by DispId. DispIds
    /// 201 to 203 must match the server, while member order here does not matter. These numbers
    /// overlap the main interface's DispIds without clashing, since they belong to a separate
    /// interface.
    /// </summary>
    [Guid("B26FD04C-F56C-4F27-8EFD-71A97B2F3DCB")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface IAxisVMMembersSupportsEvents {
        
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Cleared();
        
        /// <summary>
        /// Index identifies the item that was removed.
        /// </summary>
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Deleted([MarshalAs(UnmanagedType.I4)] [In()] int Index);
        
        /// <summary>
        /// Reports a failure for the item at Index together with a numeric ErrorCode.
        /// </summary>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Error([MarshalAs(UnmanagedType.I4)] [In()] int Index, [MarshalAs(UnmanagedType.I4)] [In()] int ErrorCode);
    }

    /// <summary>
    /// ComVisible(false) keeps these delegates out of COM exports. Their signatures, including the
    /// MarshalAs attributes on parameters, match the event methods one-to-one so managed handlers
    /// can receive them.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMMembersSupportsEvents_ClearedEventHandler();

    [ComVisible(false)]
    public delegate void IAxisVMMembersSupportsEvents_DeletedEventHandler([MarshalAs(UnmanagedType.I4)] [In()] int Index);

    [ComVisible(false)]
    public delegate void IAxisVMMembersSupportsEvents_ErrorEventHandler([MarshalAs(UnmanagedType.I4)] [In()] int Index, [MarshalAs(UnmanagedType.I4)] [In()] int ErrorCode);
}
