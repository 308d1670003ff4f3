/*
 * Declares a managed class for a COM object that runs reinforced column checks and builds N–M
 * interaction data in an external server. No method has a managed body, so every call crosses into
 * that server through the runtime's COM interop. A caller creates the object and then uses one of
 * two kinds of method: member-based methods take member or line IDs and return check results with
 * combination names, while parameter-based methods take a reinforcement-parameter struct plus
 * positions and force records. Arrays travel as SAFEARRAYs whose element types are fixed by the
 * marshaling attributes, and results come back as new arrays rather than as caller buffers filled
 * in place. Any state kept between calls lives in the server object.
 */
namespace AxisVM {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with this Guid makes `new AxisVMRCColumnCheckingClass()` ask COM to create the
    /// object registered under that CLSID, so construction throws a COMException when no such class
    /// is registered. TypeLibTypeFlags.FCanCreate marks the class as creatable.
    /// ClassInterfaceType.None stops a class interface from being generated, so callers reach
    /// members through the implemented interfaces. ComSourceInterfaces names the event source
    /// interface exposed through IAxisVMRCColumnCheckingEvents_Event, and the double NUL ends that
    /// list of names.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMRCColumnCheckingEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("41F18388-FC08-45B7-8CF3-6F2FBE937A9E")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxisVMRCColumnCheckingClass : IAxisVMRCColumnChecking, AxisVMRCColumnChecking, IAxisVMRCColumnCheckingEvents_Event {

        /// <summary>
        /// extern with InternalCall means the runtime forwards the call to the COM object's
        /// implementation, and DispId 201 is the dispatch ID late-bound callers use. The method
        /// takes a line ID and returns three arrays that the server allocates: N as doubles
        /// (VT_R8), ItemCounts as ints (VT_I4) and MyMzFi as RMyMzFi records. Each SAFEARRAY is
        /// converted to a managed Array on its own, and no check on this side relates their
        /// lengths.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GenererateNMInteractionDiagByLine([In] int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out System.Array N, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out System.Array ItemCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMzFi))] out System.Array MyMzFi) ;

        /// <summary>
        /// Returns the same three output arrays as the line-based method, but selects the source by
        /// MemberID. DispIds must stay unique and match the server's type library, because changing
        /// 202 would send late-bound calls to a different method.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GenererateNMInteractionDiagByMember([In] int MemberID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out System.Array N, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out System.Array ItemCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMzFi))] out System.Array MyMzFi) ;

        /// <summary>
        /// Parameters is a struct passed by ref with [In, Out], so it is copied to the server and
        /// copied back after the call. Any field the server writes shows up in the caller's
        /// variable, so pass a copy if the original must not change.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GenererateNMInteractionDiagByParameters([In, Out] ref RColumnReinforcementParameters Parameters, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out System.Array N, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out System.Array ItemCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMzFi))] out System.Array MyMzFi) ;

        /// <summary>
        /// Takes one Nx value by value and returns Poly as an array of RMyMz records. As with the
        /// other out arrays, the callee creates the SAFEARRAY and the caller receives a new managed
        /// Array, so there is no buffer to size beforehand.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetMyMzPolyByNx([In] double Nx, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMz))] out System.Array Poly) ;

        /// <summary>
        /// The only argument is an RNMInteractionDiagMinMax struct that is copied in and then back
        /// out. Values from the server reach the caller by overwriting that struct, so it must be a
        /// variable rather than a temporary expression.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetNMInteractionDiagMinMax([In, Out] ref RNMInteractionDiagMinMax NMInteractionDiagMinMax) ;

        /// <summary>
        /// MemberIds goes in as a one-dimensional VT_I4 SAFEARRAY, so it must hold int elements.
        /// For example, new int[] { 12, 15 } becomes a two-element array of IDs. The enum arguments
        /// travel as their underlying integer values. Two arrays come back: ColumnCheckResults as
        /// RColumnCheckResult records and Combinations as BSTRs, which arrive as strings.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckMembers([In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] System.Array MemberIds, [In] EResultType ResultType, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] ELongBoolean Creep, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out System.Array ColumnCheckResults, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out System.Array Combinations) ;

        /// <summary>
        /// Checks against caller-supplied data instead of model members. xPos holds doubles and
        /// ColumnForces holds RColumnForces records, and both are passed in only. Results return as
        /// RColumnCheckResult records. Nothing on this side compares the lengths of xPos and
        /// ColumnForces.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckByParameters([In, Out] ref RColumnReinforcementParameters Parameters, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] System.Array xPos, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array ColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out System.Array ColumnCheckResults) ;

        /// <summary>
        /// Takes no arguments and returns the server's int. This class declares no fields, so any
        /// effect of the call is on state inside the server object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Clear() ;

        /// <summary>
        /// Has the same inputs and outputs as CheckMembers, except that MemberIds is passed by
        /// reference with [In, Out]. Because the SAFEARRAY reference is passed both ways, the
        /// caller's variable may refer to a different array after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckMembers_vb([In, Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref System.Array MemberIds, [In] EResultType ResultType, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] ELongBoolean Creep, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out System.Array ColumnCheckResults, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out System.Array Combinations) ;

        /// <summary>
        /// By-reference form of CheckByParameters: xPos and ColumnForces are both ref [In, Out].
        /// After the call the caller's array variables refer to whatever the server left there, so
        /// code that reuses them must not assume they still hold the original data.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckByParameters_vb([In, Out] ref RColumnReinforcementParameters Parameters, [In, Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] ref System.Array xPos, [In, Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] ref System.Array ColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out System.Array ColumnCheckResults) ;

        /// <summary>
        /// Has the same input shape as CheckMembers, but returns RColumnVTCheckResult records
        /// instead of RColumnCheckResult. Elements of ColumnVTCheckResults must therefore be cast
        /// to that struct type, and Combinations again arrive as strings.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckVTMembers([In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] System.Array MemberIds, [In] EResultType ResultType, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] ELongBoolean Creep, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out System.Array ColumnVTCheckResults, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out System.Array Combinations) ;

        /// <summary>
        /// Parameter-based form of CheckVTMembers. It takes the same Parameters, xPos and
        /// ColumnForces inputs as CheckByParameters and returns RColumnVTCheckResult records.
        /// Parameters is still copied back, so the caller's struct reflects any fields the server
        /// writes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckVTByParameters([In, Out] ref RColumnReinforcementParameters Parameters, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] System.Array xPos, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array ColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out System.Array ColumnVTCheckResults) ;

        /// <summary>
        /// By-reference MemberIds form of CheckVTMembers, related to it as CheckMembers_vb is to
        /// CheckMembers. Only the passing mode of the ID array differs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckVTMembers_vb([In, Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref System.Array MemberIds, [In] EResultType ResultType, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] ELongBoolean Creep, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out System.Array ColumnVTCheckResults, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out System.Array Combinations) ;

        /// <summary>
        /// By-reference form of CheckVTByParameters, with xPos and ColumnForces passed ref [In,
        /// Out] as in CheckByParameters_vb.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckVTByParameters_vb([In, Out] ref RColumnReinforcementParameters Parameters, [In, Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] ref System.Array xPos, [In, Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] ref System.Array ColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out System.Array ColumnVTCheckResults) ;

        /// <summary>
        /// Adds a second force array, EQColumnForces, of the same RColumnForces type as
        /// ColumnForces, and both are in-only. Because the two share one type, swapping them still
        /// compiles and marshals without error, so the caller must keep their order right.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckVTByParameters_EQCapacityDesign([In, Out] ref RColumnReinforcementParameters Parameters, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] System.Array xPos, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array ColumnForces, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array EQColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out System.Array ColumnVTCheckResults) ;

        /// <summary>
        /// By-reference form of CheckVTByParameters_EQCapacityDesign. xPos, ColumnForces and
        /// EQColumnForces are all passed ref [In, Out], so all three caller variables may refer to
        /// server-returned arrays afterward.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckVTByParameters_EQCapacityDesign_vb([In, Out] ref RColumnReinforcementParameters Parameters, [In, Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] ref System.Array xPos, [In, Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] ref System.Array ColumnForces, [In, Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] ref System.Array EQColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out System.Array ColumnVTCheckResults) ;

        /// <summary>
        /// The _V173 methods repeat the parameter-based signatures with
        /// RColumnReinforcementParameters_V173 in place of RColumnReinforcementParameters. Each has
        /// its own DispId, 217 here, and the struct is copied in and back like the others.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GenererateNMInteractionDiagByParameters_V173([In, Out] ref RColumnReinforcementParameters_V173 Parameters, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out System.Array N, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out System.Array ItemCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMzFi))] out System.Array MyMzFi) ;

        /// <summary>
        /// CheckByParameters with the _V173 struct. xPos, ColumnForces and the RColumnCheckResult
        /// output are marshaled exactly as in CheckByParameters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckByParameters_V173([In, Out] ref RColumnReinforcementParameters_V173 Parameters, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] System.Array xPos, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array ColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out System.Array ColumnCheckResults) ;

        /// <summary>
        /// CheckVTByParameters with the _V173 struct, returning RColumnVTCheckResult records.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckVTByParameters_V173([In, Out] ref RColumnReinforcementParameters_V173 Parameters, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] System.Array xPos, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array ColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out System.Array ColumnVTCheckResults) ;

        /// <summary>
        /// EQCapacityDesign check with the _V173 struct. ColumnForces and EQColumnForces are both
        /// in-only RColumnForces arrays.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(220)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckVTByParameters_EQCapacityDesign_V173([In, Out] ref RColumnReinforcementParameters_V173 Parameters, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] System.Array xPos, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array ColumnForces, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array EQColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out System.Array ColumnVTCheckResults) ;

        /// <summary>
        /// Starts the _V181 group, which matches the _V173 group method for method except for the
        /// RColumnReinforcementParameters_V181 struct. The managed struct definition decides the
        /// record layout the server receives for DispId 221.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(221)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GenererateNMInteractionDiagByParameters_V181([In, Out] ref RColumnReinforcementParameters_V181 Parameters, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out System.Array N, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out System.Array ItemCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMzFi))] out System.Array MyMzFi) ;

        /// <summary>
        /// CheckByParameters with the _V181 struct, returning RColumnCheckResult records.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(222)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckByParameters_V181([In, Out] ref RColumnReinforcementParameters_V181 Parameters, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] System.Array xPos, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array ColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out System.Array ColumnCheckResults) ;

        /// <summary>
        /// CheckVTByParameters with the _V181 struct, returning RColumnVTCheckResult records.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(223)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckVTByParameters_V181([In, Out] ref RColumnReinforcementParameters_V181 Parameters, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] System.Array xPos, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array ColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out System.Array ColumnVTCheckResults) ;

        /// <summary>
        /// EQCapacityDesign check with the _V181 struct and the two in-only force arrays.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(224)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckVTByParameters_EQCapacityDesign_V181([In, Out] ref RColumnReinforcementParameters_V181 Parameters, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] System.Array xPos, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array ColumnForces, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array EQColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out System.Array ColumnVTCheckResults) ;

        /// <summary>
        /// Starts the _V27 group, which uses RColumnReinforcementParameters_V27. Unlike the _V173
        /// and _V181 groups, its plain check (225) comes before its diagram generator (226), so
        /// look up DispIds rather than inferring them from the order of the methods.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(225)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckByParameters_V27([In, Out] ref RColumnReinforcementParameters_V27 Parameters, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] System.Array xPos, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array ColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnCheckResult))] out System.Array ColumnCheckResults) ;

        /// <summary>
        /// Interaction-diagram generator with the _V27 struct, returning the same N, ItemCounts and
        /// MyMzFi arrays as the other generators.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(226)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GenererateNMInteractionDiagByParameters_V27([In, Out] ref RColumnReinforcementParameters_V27 Parameters, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out System.Array N, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out System.Array ItemCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RMyMzFi))] out System.Array MyMzFi) ;

        /// <summary>
        /// CheckVTByParameters with the _V27 struct, returning RColumnVTCheckResult records.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(227)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckVTByParameters_V27([In, Out] ref RColumnReinforcementParameters_V27 Parameters, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] System.Array xPos, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array ColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out System.Array ColumnVTCheckResults) ;

        /// <summary>
        /// Last method, with DispId 228: an EQCapacityDesign check with the _V27 struct. Across the
        /// class the DispIds run from 201 to 228 with no gaps or repeats.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(228)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CheckVTByParameters_EQCapacityDesign_V27([In, Out] ref RColumnReinforcementParameters_V27 Parameters, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] System.Array xPos, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array ColumnForces, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnForces))] System.Array EQColumnForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RColumnVTCheckResult))] out System.Array ColumnVTCheckResults) ;
    }
}
