/*
 * Declares the managed COM interop view of a collection of line supports and its event source, so
 * .NET code can call into the host's COM server. Callers reach the collection through a dual
 * interface, where each call goes either through the vtable or by DispId through IDispatch.
 * Individual supports are addressed by an integer Index. A separate dispatch-only interface
 * describes the callbacks the server raises, and three delegates mirror those callbacks as .NET
 * handler types.
 */
namespace AxisVM {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Because the interface is imported and dual, the order of members below must match the
    /// server's vtable slot order. Inserting, removing or reordering a method shifts every later
    /// slot and sends early-bound calls to the wrong function.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("514757D9-3113-410A-A8A3-6161B97814B9")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface IAxisVMLineSupports {

        /// <summary>
        /// This getter and the setter below share DispId 203, so late-bound clients see one indexed
        /// Selected property with a get and a put accessor rather than two separate methods.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        ELongBoolean get_Selected(int Index);

        [System.Runtime.InteropServices.DispIdAttribute(203)]
        void set_Selected(int Index, ELongBoolean Value);

        [System.Runtime.InteropServices.DispIdAttribute(205)]
        int Delete(int Index);

        [System.Runtime.InteropServices.DispIdAttribute(206)]
        int DeleteSelected();

        /// <summary>
        /// The three structures are passed by reference, so the caller must supply initialised
        /// values and the callee may write back into them. The edge, surface and domain ids are
        /// plain integers whose validity only the server checks.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        int AddEdgeGlobal(
                    ref RStiffnesses Stiffnesses, 
                    ref RNonLinearity NonLinearity, 
                    ref RResistances Resistances, 
                    int EdgeId, 
                    int SurfaceId1, 
                    int SurfaceId2, 
                    int DomainId1, 
                    int DomainId2);

        [System.Runtime.InteropServices.DispIdAttribute(208)]
        int AddEdgeRelative(
                    ref RStiffnesses Stiffnesses, 
                    ref RNonLinearity NonLinearity, 
                    ref RResistances Resistances, 
                    int EdgeId, 
                    int SurfaceId1, 
                    int SurfaceId2, 
                    int DomainId1, 
                    int DomainId2);

        /// <summary>
        /// Beam and rib foundations take per-axis XYZ variants of the stiffness, nonlinearity and
        /// resistance records, unlike the edge variants, which take the non-XYZ records.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        int AddBeamElasticFoundation(
                    int BeamLineId, 
                    ref RStiffnessesXYZ StiffnessesXYZ, 
                    ref RNonLinearityXYZ NonLinearityXYZ, 
                    ref RResistancesXYZ ResistancesXYZ);

        [System.Runtime.InteropServices.DispIdAttribute(210)]
        int AddRibElasticFoundation(
                    int RibLineId, 
                    ref RStiffnessesXYZ StiffnessesXYZ, 
                    ref RNonLinearityXYZ NonLinearityXYZ, 
                    ref RResistancesXYZ ResistancesXYZ);

        [System.Runtime.InteropServices.DispIdAttribute(211)]
        int get_SectionCount(int Index, EAnalysisType AnalysisType);

        /// <summary>
        /// The out array is marshalled as a SAFEARRAY of VT_I4, so the managed side receives a
        /// System.Array whose elements are 32-bit integers and must cast them when reading.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        int GetSelectedItemIds(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] 
                    out System.Array ItemIds);

        [System.Runtime.InteropServices.DispIdAttribute(213)]
        int get_LineId(int Index);

        [System.Runtime.InteropServices.DispIdAttribute(214)]
        ELongBoolean get_HaveStiffnessCalcParams(int Index);

        /// <summary>
        /// Both node ids come back through out parameters, so the caller needs no initial values
        /// for them, while the int return is a separate result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        int GetNodeIds(
                    int Index, 
                    out int StartNodeID, 
                    out int EndNodeID);

        /// <summary>
        /// The matrix record is passed by reference, so the caller allocates the RMatrix3x3 and the
        /// callee may fill it in place.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        int GetTrMatrix(
                    int Index, 
                    ref RMatrix3x3 Value);

        /// <summary>
        /// Each element of the input array is marshalled as a VT_RECORD of RBulkLineSupport, so the
        /// array must hold only that struct type. The out Indexes array comes back as 32-bit
        /// integers.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        int BulkAdd(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RBulkLineSupport))] 
                    System.Array LineSupports, 
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] 
                    out System.Array Indexes);

        /// <summary>
        /// These Pasternak variants differ from the ones above only by the extra ShearStiffness
        /// value after Stiffnesses. Positional binding means a caller that omits it or swaps
        /// argument order shifts every later argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        int AddEdgeGlobalPasternak(
                    ref RStiffnesses Stiffnesses, 
                    double ShearStiffness, 
                    ref RNonLinearity NonLinearity, 
                    ref RResistances Resistances, 
                    int EdgeId, 
                    int SurfaceId1, 
                    int SurfaceId2, 
                    int DomainId1, 
                    int DomainId2);

        [System.Runtime.InteropServices.DispIdAttribute(219)]
        int AddEdgeRelativePasternak(
                    ref RStiffnesses Stiffnesses, 
                    double ShearStiffness, 
                    ref RNonLinearity NonLinearity, 
                    ref RResistances Resistances, 
                    int EdgeId, 
                    int SurfaceId1, 
                    int SurfaceId2, 
                    int DomainId1, 
                    int DomainId2);

        [System.Runtime.InteropServices.DispIdAttribute(220)]
        int AddBeamPasternakFoundation(
                    int BeamLineId, 
                    ref RStiffnessesXYZ StiffnessesXYZ, 
                    double ShearStiffness, 
                    ref RNonLinearityXYZ NonLinearityXYZ, 
                    ref RResistancesXYZ ResistancesXYZ);

        [System.Runtime.InteropServices.DispIdAttribute(221)]
        int AddRibPasternakFoundation(
                    int RibLineId, 
                    ref RStiffnessesXYZ StiffnessesXYZ, 
                    double ShearStiffness, 
                    ref RNonLinearityXYZ NonLinearityXYZ, 
                    ref RResistancesXYZ ResistancesXYZ);

        /// <summary>
        /// This bulk call uses RBulkWSLineSupport records in place of RBulkLineSupport, so arrays
        /// built for the plain BulkAdd cannot be passed here unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(222)]
        int BulkAddPasternak(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RBulkWSLineSupport))] 
                    System.Array LineSupports, 
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] 
                    out System.Array Indexes);

        /// <summary>
        /// DispId 0 marks this indexer as the default member, so late-bound clients can index the
        /// collection directly. The returned object is marshalled as a COM interface pointer.
        /// </summary>
        [DispId(0)]
        AxisVMLineSupport this[[In] int Index] { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(250)]
        int Count { get; }
        [DispId(251)]
        int SelCount { get; }
    }

    /// <summary>
    /// Events arrive through IDispatch only. DispIds here are scoped to this interface, so 203 for
    /// Error does not clash with Selected's 203 above.
    /// </summary>
    [ComImport]
    [Guid("1D328768-B701-412A-9656-1E4B046F59D0")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMLineSupportsEvents {
        [DispId(201)]
        void Cleared();

        [DispId(202)]
        void Deleted(int Index);

        [DispId(203)]
        void Error(int Index, int ErrorCode);
    }
    
    /// <summary>
    /// These delegates are hidden from COM, and their parameter lists match the Cleared, Deleted
    /// and Error callbacks one for one, so handlers can be wired to those events.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMLineSupportsEvents_ClearedEventHandler();
    
    [ComVisible(false)]
    public delegate void IAxisVMLineSupportsEvents_DeletedEventHandler(int Index);
    
    [ComVisible(false)]
    public delegate void IAxisVMLineSupportsEvents_ErrorEventHandler(int Index, int ErrorCode);
}
