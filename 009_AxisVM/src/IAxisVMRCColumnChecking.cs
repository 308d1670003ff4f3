/*
 * Exposes a COM object to .NET. Each call is marshaled to the COM server, and each array result
 * comes back as a SafeArray converted to System.Array. The diagram methods take a line id, a
 * member id or a reinforcement parameter record, and they return three output arrays: doubles,
 * 32-bit integers and RMyMzFi records. The check methods take either member ids plus a load
 * selection, or a parameter record with positions and force records, and they return result
 * records. GetMyMzPolyByNx, GetNMInteractionDiagMinMax and Clear receive no line, member or
 * parameter input, so their arguments do not choose the data they act on.
 */
namespace AxisVM {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The GUID must equal the interface id that the COM server answers to, or casting the object
    /// to this interface throws InvalidCastException. With ComImport and no InterfaceType attribute
    /// the interface is dual. Early-bound calls therefore use vtable slots in declaration order,
    /// while late-bound calls use the DispId numbers. Inserting, removing or reordering methods, or
    /// renumbering a DispId, sends calls to the wrong server method.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("4AB164E9-412D-4CE6-9CE3-1ED4028E215B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMRCColumnChecking {
        
        /// <summary>
        /// Without PreserveSig, each int return is the method's retval, and a failing HRESULT from
        /// the server surfaces as a COMException rather than as a return value. The out arrays are
        /// typed System.Array, so the marshaler keeps the SafeArray's rank and lower bound. Read
        /// them with GetLowerBound and GetUpperBound and cast elements to double, int and RMyMzFi
        /// rather than assuming a zero-based array.
        /// </summary>
        [DispId(201)]
        int GenererateNMInteractionDiagByLine(
            [In] int LineId,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array N,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array ItemCounts,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMzFi))] out Array MyMzFi);
        
        /// <summary>
        /// Has the same outputs and marshaling as the line-based method, but a member id picks the
        /// source instead of a line id. Both ids are plain int parameters, so passing one where the
        /// other is expected compiles without complaint.
        /// </summary>
        [DispId(202)]
        int GenererateNMInteractionDiagByMember(
            [In] int MemberID,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array N,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array ItemCounts,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMzFi))] out Array MyMzFi);
        
        /// <summary>
        /// The parameter record is passed by reference in both directions, so after the call the
        /// caller's copy holds whatever the server wrote back. Its fields are also read on the way
        /// in, so pass a fully initialised struct. The struct is marshaled by its field layout, so
        /// RColumnReinforcementParameters must match the server's record field for field.
        /// </summary>
        [DispId(203)]
        int GenererateNMInteractionDiagByParameters(
            [In, Out] ref RColumnReinforcementParameters Parameters,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array N,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array ItemCounts,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMzFi))] out Array MyMzFi);
        
        /// <summary>
        /// Nx is the only input, with no line, member or parameter record passed alongside it. Poly
        /// arrives as RMyMz records, a different element type from the RMyMzFi records of the
        /// diagram methods.
        /// </summary>
        [DispId(204)]
        int GetMyMzPolyByNx(
            [In] double Nx,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMz))] out Array Poly);
        
        /// <summary>
        /// Takes a single in-out record and no arrays. The call both reads and overwrites the
        /// struct, so its input values may not survive.
        /// </summary>
        [DispId(205)]
        int GetNMInteractionDiagMinMax(
            [In, Out] ref RNMInteractionDiagMinMax NMInteractionDiagMinMax);
        
        /// <summary>
        /// MemberIds should be an int array to match the declared VT_I4 element type. The load
        /// selection is one UID for a load case, combination or envelope, plus a result type, load
        /// level, analysis type and a Creep flag given as ELongBoolean rather than bool. Results
        /// come back as RColumnCheckResult records, and Combinations is a BSTR SafeArray whose
        /// elements arrive as .NET strings.
        /// </summary>
        [DispId(206)]
        int CheckMembers(
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array MemberIds,
            [In] EResultType ResultType,
            [In] int LoadCaseOrCombinationOrEnvelopeUID,
            [In] int LoadLevel,
            [In] EAnalysisType AnalysisType,
            [In] ELongBoolean Creep,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out Array ColumnCheckResults,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array Combinations);
        
        /// <summary>
        /// Checks from a parameter record instead of a member. xPos carries doubles and
        /// ColumnForces carries RColumnForces records, and both are passed in only, so nothing the
        /// server does to them is copied back. Parameters is in-out, as in the diagram method.
        /// </summary>
        [DispId(207)]
        int CheckByParameters(
            [In, Out] ref RColumnReinforcementParameters Parameters,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array xPos,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array ColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out Array ColumnCheckResults);
        
        /// <summary>
        /// Takes no arguments and returns only the int result, with failures raised as COMException
        /// like every other method here.
        /// </summary>
        [DispId(208)]
        int Clear();
        
        /// <summary>
        /// Has the same inputs and outputs as CheckMembers, except that MemberIds is passed by
        /// reference in both directions. After the call the caller's variable may hold a different
        /// Array, so re-read it rather than keep an earlier reference.
        /// </summary>
        [DispId(209)]
        int CheckMembers_vb(
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array MemberIds,
            [In] EResultType ResultType,
            [In] int LoadCaseOrCombinationOrEnvelopeUID,
            [In] int LoadLevel,
            [In] EAnalysisType AnalysisType,
            [In] ELongBoolean Creep,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out Array ColumnCheckResults,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array Combinations);
        
        /// <summary>
        /// By-ref counterpart of CheckByParameters. xPos and ColumnForces are marshaled back after
        /// the call along with Parameters, so all three caller variables can hold server-written
        /// data afterwards.
        /// </summary>
        [DispId(210)]
        int CheckByParameters_vb(
            [In, Out] ref RColumnReinforcementParameters Parameters,
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] ref Array xPos,
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] ref Array ColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out Array ColumnCheckResults);
        
        /// <summary>
        /// Takes the same selection arguments as CheckMembers, but its results are
        /// RColumnVTCheckResult records. Casting those elements to RColumnCheckResult fails.
        /// </summary>
        [DispId(211)]
        int CheckVTMembers(
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array MemberIds,
            [In] EResultType ResultType,
            [In] int LoadCaseOrCombinationOrEnvelopeUID,
            [In] int LoadLevel,
            [In] EAnalysisType AnalysisType,
            [In] ELongBoolean Creep,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out Array ColumnVTCheckResults,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array Combinations);
        
        /// <summary>
        /// Takes the same inputs as CheckByParameters and differs only in returning
        /// RColumnVTCheckResult records.
        /// </summary>
        [DispId(212)]
        int CheckVTByParameters(
            [In, Out] ref RColumnReinforcementParameters Parameters,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array xPos,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array ColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out Array ColumnVTCheckResults);
        
        /// <summary>
        /// By-ref MemberIds form of CheckVTMembers, following the same in-out rule as
        /// CheckMembers_vb.
        /// </summary>
        [DispId(213)]
        int CheckVTMembers_vb(
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array MemberIds,
            [In] EResultType ResultType,
            [In] int LoadCaseOrCombinationOrEnvelopeUID,
            [In] int LoadLevel,
            [In] EAnalysisType AnalysisType,
            [In] ELongBoolean Creep,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out Array ColumnVTCheckResults,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array Combinations);
        
        /// <summary>
        /// By-ref form of CheckVTByParameters, in which Parameters, xPos and ColumnForces all come
        /// back from the server after the call.
        /// </summary>
        [DispId(214)]
        int CheckVTByParameters_vb(
            [In, Out] ref RColumnReinforcementParameters Parameters,
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] ref Array xPos,
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] ref Array ColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out Array ColumnVTCheckResults);
        
        /// <summary>
        /// Adds EQColumnForces, a second RColumnForces array passed in beside ColumnForces. Both
        /// use the same record type, so swapping the two arguments compiles and marshals without
        /// error.
        /// </summary>
        [DispId(215)]
        int CheckVTByParameters_EQCapacityDesign(
            [In, Out] ref RColumnReinforcementParameters Parameters,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array xPos,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array ColumnForces,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array EQColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out Array ColumnVTCheckResults);
        
        /// <summary>
        /// By-ref form of the EQ capacity check, in which all four inputs, including
        /// EQColumnForces, are marshaled back to the caller's variables.
        /// </summary>
        [DispId(216)]
        int CheckVTByParameters_EQCapacityDesign_vb(
            [In, Out] ref RColumnReinforcementParameters Parameters,
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] ref Array xPos,
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] ref Array ColumnForces,
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] ref Array EQColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out Array ColumnVTCheckResults);
        
        /// <summary>
        /// Returns the same three output arrays as GenererateNMInteractionDiagByParameters. Its
        /// in-out record is RColumnReinforcementParameters_V173, a separate struct type that must
        /// match its own server layout and cannot be passed where the plain record is expected.
        /// </summary>
        [DispId(217)]
        int GenererateNMInteractionDiagByParameters_V173(
            [In, Out] ref RColumnReinforcementParameters_V173 Parameters,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array N,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array ItemCounts,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMzFi))] out Array MyMzFi);
        
        /// <summary>
        /// Plain check taking the _V173 record. xPos, ColumnForces and the RColumnCheckResult
        /// output behave as in CheckByParameters.
        /// </summary>
        [DispId(218)]
        int CheckByParameters_V173(
            [In, Out] ref RColumnReinforcementParameters_V173 Parameters,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array xPos,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array ColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out Array ColumnCheckResults);
        
        /// <summary>
        /// VT check taking the _V173 record and returning RColumnVTCheckResult records, as
        /// CheckVTByParameters does.
        /// </summary>
        [DispId(219)]
        int CheckVTByParameters_V173(
            [In, Out] ref RColumnReinforcementParameters_V173 Parameters,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array xPos,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array ColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out Array ColumnVTCheckResults);
        
        /// <summary>
        /// EQ capacity check for the _V173 record, with EQColumnForces passed in beside
        /// ColumnForces and nothing but Parameters copied back.
        /// </summary>
        [DispId(220)]
        int CheckVTByParameters_EQCapacityDesign_V173(
            [In, Out] ref RColumnReinforcementParameters_V173 Parameters,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array xPos,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array ColumnForces,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array EQColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out Array ColumnVTCheckResults);
        
        /// <summary>
        /// Diagram generation for the _V181 record, with the same three output arrays and bound
        /// handling as the other diagram methods.
        /// </summary>
        [DispId(221)]
        int GenererateNMInteractionDiagByParameters_V181(
            [In, Out] ref RColumnReinforcementParameters_V181 Parameters,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array N,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array ItemCounts,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMzFi))] out Array MyMzFi);
        
        /// <summary>
        /// Plain check for the _V181 record, returning RColumnCheckResult records.
        /// </summary>
        [DispId(222)]
        int CheckByParameters_V181(
            [In, Out] ref RColumnReinforcementParameters_V181 Parameters,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array xPos,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array ColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out Array ColumnCheckResults);
        
        /// <summary>
        /// VT check for the _V181 record. Its inputs are in-only except Parameters, and it returns
        /// RColumnVTCheckResult records.
        /// </summary>
        [DispId(223)]
        int CheckVTByParameters_V181(
            [In, Out] ref RColumnReinforcementParameters_V181 Parameters,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array xPos,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array ColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out Array ColumnVTCheckResults);
        
        /// <summary>
        /// EQ capacity check for the _V181 record, taking two RColumnForces arrays that are easy to
        /// swap by mistake.
        /// </summary>
        [DispId(224)]
        int CheckVTByParameters_EQCapacityDesign_V181(
            [In, Out] ref RColumnReinforcementParameters_V181 Parameters,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array xPos,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array ColumnForces,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array EQColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out Array ColumnVTCheckResults);
        
        /// <summary>
        /// In the _V27 group the plain check comes before the diagram method, unlike the other
        /// groups. Keep this order, because the vtable slots follow declaration order and must
        /// match DispIds 225 and 226 as the server lays them out.
        /// </summary>
        [DispId(225)]
        int CheckByParameters_V27(
            [In, Out] ref RColumnReinforcementParameters_V27 Parameters,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array xPos,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array ColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out Array ColumnCheckResults);
        
        /// <summary>
        /// Diagram generation for the _V27 record, returning doubles, 32-bit integers and RMyMzFi
        /// records.
        /// </summary>
        [DispId(226)]
        int GenererateNMInteractionDiagByParameters_V27(
            [In, Out] ref RColumnReinforcementParameters_V27 Parameters,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out Array N,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array ItemCounts,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMzFi))] out Array MyMzFi);
        
        /// <summary>
        /// VT check for the _V27 record, returning RColumnVTCheckResult records.
        /// </summary>
        [DispId(227)]
        int CheckVTByParameters_V27(
            [In, Out] ref RColumnReinforcementParameters_V27 Parameters,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array xPos,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array ColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out Array ColumnVTCheckResults);
        
        /// <summary>
        /// EQ capacity check for the _V27 record. Parameters is the only argument written back to
        /// the caller.
        /// </summary>
        [DispId(228)]
        int CheckVTByParameters_EQCapacityDesign_V27(
            [In, Out] ref RColumnReinforcementParameters_V27 Parameters,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array xPos,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array ColumnForces,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] Array EQColumnForces,
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out Array ColumnVTCheckResults);
    }
}
