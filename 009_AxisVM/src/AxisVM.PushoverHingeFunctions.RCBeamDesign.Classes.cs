/*
 * Declares two COM-imported classes that let managed code create and call objects of a COM server:
 * one keeps an indexed, named collection of point-list functions, the other runs
 * reinforced-concrete beam design over lines or members. Neither class holds managed state or
 * code. Every method is extern with InternalCall, so the runtime forwards each call to the
 * underlying COM object. Strings cross as BSTRs, struct arrays as SAFEARRAYs of records of the
 * named type, ids as VT_I4 arrays and opaque parameter blocks as byte arrays. All but one method
 * return an int taken straight from the COM call.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid makes new on this class create the COM object with that class id,
    /// and FCanCreate marks it as creatable. ClassInterfaceType.None stops a class interface being
    /// generated, so callers reach the members through the implemented interfaces. The
    /// source-interface string names the event interface in the null-separated,
    /// double-null-terminated form this attribute expects.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("AxisVM.IAxisVMPushoverHingeFunctionsEvents\0\0")]
    [Guid("712BA4FB-6519-4331-834E-5BE0AC8AA1BB")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    public class AxisVMPushoverHingeFunctionsClass : IAxisVMPushoverHingeFunctions, AxisVMPushoverHingeFunctions, IAxisVMPushoverHingeFunctionsEvents_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xca)]
        public virtual extern int Clear();
        /// <summary>
        /// FunctionPoints must hold RPoint2d values; being a by-value [In] array, it is marshaled
        /// to the callee only, so changes the callee makes to it are not copied back.
        /// </summary>
        [DispId(0xcb)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] Array FunctionPoints);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcc)]
        public virtual extern int Delete([In] int Index);
        /// <summary>
        /// The caller does not need this count to size a buffer for GetPoints, because GetPoints
        /// takes an out array that the callee allocates.
        /// </summary>
        [DispId(0xce)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int get_PointCount([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]
        public virtual extern int GetPoints([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] out Array FunctionPoints);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd3)]
        public virtual extern int Modify([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d)), In] Array FunctionPoints);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd4)]
        public virtual extern int IndexOf([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// Only path strings cross the boundary here; opening and writing the file is done by the
        /// COM object, not by managed code.
        /// </summary>
        [DispId(0xd5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddFromFile([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd6)]
        public virtual extern int SaveToFile([In] int Index, [In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// Same inputs as Add, but the array is passed by reference in both directions, so the
        /// SAFEARRAY is passed by address and whatever the callee leaves there is marshaled back
        /// into FunctionPoints.
        /// </summary>
        [DispId(0xd7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int Add_vb([In, MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d)), In, Out] ref Array FunctionPoints);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd8)]
        public virtual extern int Modify_vb([In] int Index, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d)), Out] ref Array FunctionPoints);
        /// <summary>
        /// Like Add, with an extra EDisplacementType passed by value; Add_vb_V27 and
        /// AddFromFile_V27 below carry the same extra argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xdb)]
        public virtual extern int Add_V27([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] Array FunctionPoints, [In] EDisplacementType DisplacementType);
        [DispId(220)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int Add_vb_V27([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d)), Out] ref Array FunctionPoints, [In] EDisplacementType DisplacementType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xdd)]
        public virtual extern int AddFromFile_V27([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] EDisplacementType DisplacementType);
        /// <summary>
        /// Returns the enum itself instead of an int, so this call has no separate return code to
        /// check.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xde)]
        public virtual extern EDisplacementType get_DisplacementType([In] int Index);
    }

    /// <summary>
    /// Same COM import pattern as the class above, with its own class id and event source
    /// interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("AxisVM.IAxisVMRCBeamDesignEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("98E531A9-D403-4623-A682-D356371A7F63")]
    [ComImport]
    public class AxisVMRCBeamDesignClass : IAxisVMRCBeamDesign, AxisVMRCBeamDesign, IAxisVMRCBeamDesignEvents_Event
    {
        /// <summary>
        /// Output only: the callee allocates a SAFEARRAY of 32-bit integers, and the marshaler
        /// turns it into a managed Array owned by the caller.
        /// </summary>
        [DispId(0xca)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetLines([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LineIds);
        /// <summary>
        /// Only the first five arguments are inputs: result type, a load case, combination or
        /// envelope uid, load level, analysis type and an ELongBoolean creep flag. Everything after
        /// them is output. SectionCount returns as a plain int, and the callee allocates all
        /// thirteen arrays: records for results, crack results, required reinforcement and the
        /// relative and absolute deflections (the last two share one record type), VT_I4 for the
        /// four rebar counts and VT_R8 doubles for the four URow arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcb)]
        public virtual extern int Calculate([In] EResultType ResultType, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] ELongBoolean Creep, out int SectionCount, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamDesignResult))] out Array Results, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamDesignCrackResults))] out Array CrackResults, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamDesignReqReinfs))] out Array RequiredReinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array NumberOfRebars_Top, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array NumberOfRebars_Bottom, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array NumberOfRebars_Top_CC, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array NumberOfRebars_Bottom_CC, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array URow_Top, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array URow_Bottom, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array URow_Top_CC, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array URow_Bottom_CC, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamDesignDeflectionResults))] out Array DeflectionsRel, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamDesignDeflectionResults))] out Array DeflectionsAbs);
        /// <summary>
        /// The struct is passed by reference in both directions, so its fields go to the callee and
        /// are overwritten with what it returns. The code-specific parameters come back as a byte
        /// SAFEARRAY that the callee allocates.
        /// </summary>
        [DispId(0xcf)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetDesignParameters([In, Out] ref RRCBeamDesignParameters RCBeamDesignParameters, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] out Array DesignCodeParameters);
        /// <summary>
        /// The struct is again by reference and may come back changed, while the byte array goes
        /// one way; its element type matches what GetDesignParameters returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd0)]
        public virtual extern int SetDesignParameters([In, Out] ref RRCBeamDesignParameters RCBeamDesignParameters, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] Array DesignCodeParameters);
        /// <summary>
        /// Differs from SetDesignParameters only in passing the byte array by reference in both
        /// directions, so the callee can replace it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd1)]
        public virtual extern int SetDesignParameters_vb([In, Out] ref RRCBeamDesignParameters RCBeamDesignParameters, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1), Out] ref Array DesignCodeParameters);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd5)]
        public virtual extern int Clear();
        /// <summary>
        /// Both arrays, member ids as VT_I4 and RPartialRCBeamDesignParameters records, are
        /// marshaled in only; AddLines takes the same pair of types keyed by line ids.
        /// </summary>
        [DispId(0xe0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddMembers([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array MemberIds, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPartialRCBeamDesignParameters))] Array PartialRCBeamDesignParameters);
        /// <summary>
        /// By-reference form of AddMembers: both arrays are passed by address and marshaled back
        /// after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xe1)]
        public virtual extern int AddMembers_vb([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), Out] ref Array MemberIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPartialRCBeamDesignParameters)), In, Out] ref Array PartialRCBeamDesignParameters);
        [DispId(0xe2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddLines([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPartialRCBeamDesignParameters)), In] Array PartialRCBeamDesignParameters);
        [DispId(0xe3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddLines_vb([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), Out] ref Array LineIds, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPartialRCBeamDesignParameters))] ref Array PartialRCBeamDesignParameters);
        /// <summary>
        /// Output-only counterpart to the partial parameter records, returned in a SAFEARRAY the
        /// callee allocates.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xe4)]
        public virtual extern int GetPartialRCBeamDesignParameters([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPartialRCBeamDesignParameters))] out Array PartialRCBeamDesignParameters);
        /// <summary>
        /// Uses its own struct type and, unlike GetDesignParameters, passes the byte array by
        /// reference in both directions rather than as out, so the caller supplies an Array that
        /// the callee may replace.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xe5)]
        public virtual extern int GetDesignParameters_V173([In, Out] ref RRCBeamDesignParameters_V173 RCBeamDesignParameters, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1), Out] ref Array DesignCodeParameters);
        [DispId(230)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetDesignParameters_V173([In, Out] ref RRCBeamDesignParameters_V173 RCBeamDesignParameters, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1), In] Array DesignCodeParameters);
        /// <summary>
        /// Same pattern with another struct type; the matching setter below takes the byte array in
        /// one direction only.
        /// </summary>
        [DispId(0xe7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetDesignParameters_V181([In, Out] ref RRCBeamDesignParameters_V181 RCBeamDesignParameters, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1), Out] ref Array DesignCodeParameters);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xe8)]
        public virtual extern int SetDesignParameters_V181([In, Out] ref RRCBeamDesignParameters_V181 RCBeamDesignParameters, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] Array DesignCodeParameters);
    }
}
