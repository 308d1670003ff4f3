#pragma warning disable CS1591
#pragma warning disable CS0108
#pragma warning disable CS0114
namespace AxisVM
{
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.Guid("8964B8CC-8B3C-4B3D-85D6-2B1F34E9A540")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [global::System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMMembersSupportsEvents")]
    public partial class AxisVMMembersSupportsClass : AxisVM.IAxisVMMembersSupports, AxisVM.AxisVMMembersSupports, AxisVM.IAxisVMMembersSupportsEvents_Event
    {
        /// <summary>
        /// No extern member has a body: InternalCall on a ComImport class makes the runtime forward
        /// the call to the COM object, and the DispId names the member for IDispatch late binding.
        /// The result is the ELongBoolean enum rather than bool, so compare it with that enum's
        /// members instead of casting it to bool.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern AxisVM.ELongBoolean get_HasFooting([global::System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Returns the EPadFootingType of an item; it belongs with GetFootingParams and
        /// GetFootingDimensions, which fill pad-footing structs, whereas GetFootingParams_V153
        /// fills a linear-footing struct.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(204)]
        public virtual extern AxisVM.EPadFootingType get_FootingType([global::System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Converts in the opposite direction to get_UID: it takes a UID and returns an Index,
        /// which is what the per-item accessors in this class expect.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(205)]
        public virtual extern int get_IndexOfUID([global::System.Runtime.InteropServices.InAttribute()] int UID);

        /// <summary>
        /// The name comes back as a COM BSTR, which the marshaler turns into a managed string and
        /// frees, so the caller receives an ordinary string with nothing to release.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(206)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_Name([global::System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Reads a value of the kind that the Add methods take as their first MemberID argument,
        /// for the item at Index.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern int get_MemberID([global::System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Unlike the other per-item getters this also takes an EAnalysisType, so the count is
        /// asked for per analysis type; read it again for each EAnalysisType in use rather than
        /// keeping one value per Index.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(208)]
        public virtual extern int get_SectionCount(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType);

        /// <summary>
        /// Getter half of an indexed Selected property; it shares DispId 210 with set_Selected
        /// below, which is how COM pairs a property's get and put accessors under one ID.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(210)]
        public virtual extern AxisVM.ELongBoolean get_Selected([global::System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Setter half of the Selected pair. By their names, DeleteSelected, RenameSelected and
        /// GetSelectedItemIds act on the selection this changes, so set the selection before
        /// calling them.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(210)]
        public virtual extern void set_Selected(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] AxisVM.ELongBoolean Value);

        /// <summary>
        /// Returns an ELineSupportType, the same enum that AddDomainEdgeSupport and
        /// AddDomainEdgePasternakSupport take as their SupportType argument.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern AxisVM.ELineSupportType get_SupportType([global::System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Reads the UID of the item at Index; get_IndexOfUID turns it back into an Index when a
        /// later call needs one.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(212)]
        public virtual extern int get_UID([global::System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// The ids arrive in an out SAFEARRAY of VT_I4, surfaced as a System.Array of Int32. A
        /// SAFEARRAY marshaled to System.Array keeps its own bounds, so read it with GetLowerBound
        /// and GetUpperBound instead of assuming a zero-based int[].
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(213)]
        public virtual extern int GetLineSupportIds(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array LineSupportIds);

        /// <summary>
        /// RStiffnesses is passed by ref with In and Out, so C# needs a definitely assigned
        /// variable, and whatever the component writes shows in that variable after the call.
        /// SetStiffnesses takes the same struct type, which makes a read, change, write round trip
        /// possible.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(214)]
        public virtual extern int GetStiffnesses(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RStiffnesses Stiffness);

        /// <summary>
        /// Same by-ref pattern as GetStiffnesses, here with RNonLinearity; SetNonLinearity takes
        /// the same type to write it back.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(215)]
        public virtual extern int GetNonLinearity(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RNonLinearity NonLinearity);

        /// <summary>
        /// Same by-ref pattern with RResistances; SetResistances is its write side.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(216)]
        public virtual extern int GetResistances(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RResistances Resistances);

        /// <summary>
        /// Fills an RLineSupportStiffParams variable for one item; SetStiffnessCalcParams takes the
        /// same struct, so fetch it here, adjust its fields, then pass it back.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(217)]
        public virtual extern int GetStiffnessCalcParams(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RLineSupportStiffParams StiffnessParams);

        /// <summary>
        /// Even though this call writes, the struct is still declared In and Out by ref, so it
        /// needs an assigned variable, and that variable may hold changed contents when the call
        /// returns.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(218)]
        public virtual extern int SetStiffnessCalcParams(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RLineSupportStiffParams StiffnessParams);

        /// <summary>
        /// Takes no Index; by its name it reports the current selection that set_Selected and
        /// SelectAll change. The out array follows the same VT_I4 SAFEARRAY bounds rule as
        /// GetLineSupportIds.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(219)]
        public virtual extern int GetSelectedItemIds(
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIds);

        /// <summary>
        /// Fills an RMatrix3x3 for one item; since the parameter is ref rather than out, the
        /// variable must already be assigned before the call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(220)]
        public virtual extern int GetTrMatrix(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RMatrix3x3 TrMatrix);

        /// <summary>
        /// Fills RPadFootingDimensions; like get_FootingType and GetFootingParams, it works with
        /// the pad-footing family of types.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(221)]
        public virtual extern int GetFootingDimensions(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RPadFootingDimensions Dimensions);

        /// <summary>
        /// Fills RPadFootingParams. GetFootingParams_V153 is a separate member with its own DispId
        /// that fills RLinearFootingParams instead, so choose between them by the struct type you
        /// need.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(222)]
        public virtual extern int GetFootingParams(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RPadFootingParams FootingParams);

        /// <summary>
        /// Adds a support from a member ID and three XYZ structs. The structs are ref In/Out, so
        /// they must be assigned variables and may carry values written by the component after the
        /// call. Unlike the domain edge variants, it takes no support type and no domain ids.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(224)]
        public virtual extern int AddMembersSupport(
            [global::System.Runtime.InteropServices.InAttribute()] int MemberID, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RStiffnessesXYZ StiffnessesXYZ, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RNonLinearityXYZ NonLinearityXYZ, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RResistancesXYZ ResistancesXYZ);

        /// <summary>
        /// Takes an ELineSupportType, the same non-XYZ stiffness, nonlinearity and resistance
        /// structs that the per-item Get and Set methods use, and two domain ids that get_DomainId1
        /// and get_DomainId2 read back by their names.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(225)]
        public virtual extern int AddDomainEdgeSupport(
            [global::System.Runtime.InteropServices.InAttribute()] int MemberID, 
            [global::System.Runtime.InteropServices.InAttribute()] AxisVM.ELineSupportType SupportType, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RStiffnesses Stiffnesses, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RNonLinearity NonLinearity, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RResistances Resistances, 
            [global::System.Runtime.InteropServices.InAttribute()] int DomainId1, 
            [global::System.Runtime.InteropServices.InAttribute()] int DomainId2);

        /// <summary>
        /// Removes the item at Index. The component alone decides where the other items sit
        /// afterwards, so turn stored UIDs back into positions with get_IndexOfUID instead of
        /// reusing Index values read before the delete.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(226)]
        public virtual extern int Delete([global::System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Takes no arguments, so what it removes depends wholly on the selection state that
        /// set_Selected and SelectAll left; set that state first.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(227)]
        public virtual extern int DeleteSelected();

        /// <summary>
        /// Acts on the selected items with NewBase and a FormatStr sent as a BSTR; as with
        /// DeleteSelected, set the selection before the call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(228)]
        public virtual extern int RenameSelected(
            [global::System.Runtime.InteropServices.InAttribute()] int NewBase, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatStr);

        /// <summary>
        /// By its name it sets the selection of all items in one call, using the ELongBoolean
        /// passed as Select; this is a quick way to clear or fill the selection before a *Selected
        /// method.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(229)]
        public virtual extern int SelectAll([global::System.Runtime.InteropServices.InAttribute()] AxisVM.ELongBoolean Select);

        /// <summary>
        /// Write side of GetStiffnesses; the usual pattern is to read into a variable, change its
        /// fields, then pass that same variable here.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(230)]
        public virtual extern int SetStiffnesses(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RStiffnesses Stiffness);

        /// <summary>
        /// Write side of GetNonLinearity, with the same ref In/Out rule that requires an assigned
        /// variable.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(231)]
        public virtual extern int SetNonLinearity(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RNonLinearity NonLinearity);

        /// <summary>
        /// Write side of GetResistances, following the same ref In/Out struct rules.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(232)]
        public virtual extern int SetResistances(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RResistances Resistances);

        /// <summary>
        /// Takes the same arguments as AddDomainEdgeSupport except that an int ReferenceId stands
        /// in place of the ELineSupportType, so positional calls must not mix the two lists.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(233)]
        public virtual extern int AddDomainEdgeRefSupport(
            [global::System.Runtime.InteropServices.InAttribute()] int MemberID, 
            [global::System.Runtime.InteropServices.InAttribute()] int ReferenceId, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RStiffnesses Stiffnesses, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RNonLinearity NonLinearity, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RResistances Resistances, 
            [global::System.Runtime.InteropServices.InAttribute()] int DomainId1, 
            [global::System.Runtime.InteropServices.InAttribute()] int DomainId2);

        /// <summary>
        /// Reads a reference id per Index; AddDomainEdgeRefSupport is the only Add method in this
        /// class that takes a ReferenceId argument.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(234)]
        public virtual extern int get_ReferenceId([global::System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Fills RLinearFootingParams, not the RPadFootingParams that GetFootingParams uses;
        /// because the ref parameter is typed, passing the wrong struct does not compile.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(235)]
        public virtual extern int GetFootingParams_V153(
            [global::System.Runtime.InteropServices.InAttribute()] int Index, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RLinearFootingParams FootingParams);

        /// <summary>
        /// Adds many supports in one call. MemberSupports must be a System.Array whose elements are
        /// RBulkMemberSupport records, because the marshaler builds a VT_RECORD SAFEARRAY of that
        /// type from it. Indexes comes back as a VT_I4 SAFEARRAY, so read it with its own bounds.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(236)]
        public virtual extern int BulkAdd(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RBulkMemberSupport))] System.Array MemberSupports, 
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array Indexes);

        /// <summary>
        /// Same shape as AddMembersSupport, with a ShearStiffness double passed by value inserted
        /// after the stiffness struct; by their names, GetPasternakStiffness and
        /// SetPasternakStiffness read and change that value later.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(237)]
        public virtual extern int AddPasternakSupport(
            [global::System.Runtime.InteropServices.InAttribute()] int MemberID, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RStiffnessesXYZ StiffnessesXYZ, 
            [global::System.Runtime.InteropServices.InAttribute()] double ShearStiffness, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RNonLinearityXYZ NonLinearityXYZ, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RResistancesXYZ ResistancesXYZ);

        /// <summary>
        /// Pasternak form of AddDomainEdgeSupport: the same support type, structs and two domain
        /// ids, with a by-value ShearStiffness placed after the stiffness struct, so positional
        /// arguments must keep this order.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(239)]
        public virtual extern int AddDomainEdgePasternakSupport(
            [global::System.Runtime.InteropServices.InAttribute()] int MemberID, 
            [global::System.Runtime.InteropServices.InAttribute()] AxisVM.ELineSupportType SupportType, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RStiffnesses Stiffnesses, 
            [global::System.Runtime.InteropServices.InAttribute()] double ShearStiffness, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RNonLinearity NonLinearity, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RResistances Resistances, 
            [global::System.Runtime.InteropServices.InAttribute()] int DomainId1, 
            [global::System.Runtime.InteropServices.InAttribute()] int DomainId2);

        /// <summary>
        /// The first parameter is named MemberID, unlike the Index of the other per-item getters.
        /// The double is ref In/Out, so pass an assigned double variable to receive the value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(240)]
        public virtual extern int GetPasternakStiffness(
            [global::System.Runtime.InteropServices.InAttribute()] int MemberID, 
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref double Value);

        /// <summary>
        /// Write side of GetPasternakStiffness. Here the double goes by value, and the first
        /// parameter is again named MemberID rather than Index.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(241)]
        public virtual extern int SetPasternakStiffness(
            [global::System.Runtime.InteropServices.InAttribute()] int MemberID, 
            [global::System.Runtime.InteropServices.InAttribute()] double Value);

        /// <summary>
        /// Pasternak form of BulkAdd: the elements must be RBulkMemberWSSupport records, and
        /// Indexes follows the same VT_I4 SAFEARRAY bounds rule.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(242)]
        public virtual extern int BulkAddPasternak(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RBulkMemberWSSupport))] System.Array MemberSupports, 
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array Indexes);

        /// <summary>
        /// Reads a first domain id per Index, matching by name the DomainId1 argument of the domain
        /// edge Add methods.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(243)]
        public virtual extern int get_DomainId1([global::System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Reads a second domain id per Index, matching by name the DomainId2 argument of the same
        /// Add methods.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(244)]
        public virtual extern int get_DomainId2([global::System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// No Add method in this class takes a surface id argument; this class exposes surface ids
        /// only through these getters.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(245)]
        public virtual extern int get_SurfaceId1([global::System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Second surface id per Index; it pairs with get_SurfaceId1 in the same way that
        /// get_DomainId2 pairs with get_DomainId1.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(246)]
        public virtual extern int get_SurfaceId2([global::System.Runtime.InteropServices.InAttribute()] int Index);
    }
}
#pragma warning restore CS1591
#pragma warning restore CS0108
#pragma warning restore CS0114
