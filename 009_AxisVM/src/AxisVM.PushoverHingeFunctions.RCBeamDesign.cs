namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport()]
    [Guid("4948F30F-E3CE-4C97-8CB5-D89FFBEE11C0")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMPushoverHingeFunctions
    {
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Clear();

        /// <summary>
        /// Registers a named hinge function from an array of RPoint2d records. The array is
        /// marshalled as a SAFEARRAY of VT_RECORD, so every element must be an RPoint2d value;
        /// other element types cannot be marshalled to that record layout.
        /// </summary>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add(
            [In]
            [MarshalAs(UnmanagedType.BStr)]     
            string Name, 
                
            [In]
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))]     
            Array FunctionPoints);

        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Delete([In] int Index);

        /// <summary>
        /// Property getter exposed as a COM property (SpecialName get_). It returns the number of
        /// points in the function at Index, so a caller can size its handling before GetPoints
        /// fills an array.
        /// </summary>
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        int get_PointCount([In] int Index);

        /// <summary>
        /// The point array is produced by the callee as an out SAFEARRAY of RPoint2d records. The
        /// caller does not allocate it.
        /// </summary>
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetPoints(
            [In]      
            int Index, 
                
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))]     
            out Array FunctionPoints);

        /// <summary>
        /// Replaces the point list of the function at Index with the given RPoint2d records.
        /// </summary>
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Modify(
            [In]      
            int Index, 
                
            [In]
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))]      
            Array FunctionPoints);

        /// <summary>
        /// Looks up a function by name, giving the Index that Delete, GetPoints, Modify and
        /// SaveToFile take.
        /// </summary>
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int IndexOf(
            [In]      
            [MarshalAs(UnmanagedType.BStr)]      
            string Name);

        [DispId(213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddFromFile(
            [In]      
            [MarshalAs(UnmanagedType.BStr)]      
            string Name, 
                
            [In]      
            [MarshalAs(UnmanagedType.BStr)]      
            string FileName);

        /// <summary>
        /// Writes the point list of the function at Index to the named file.
        /// </summary>
        [DispId(214)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SaveToFile(
            [In]      
            int Index, 
                
            [In]      
            [MarshalAs(UnmanagedType.BStr)]      
            string FileName);

        /// <summary>
        /// Same operation as Add, but the point array is passed by reference ([In, Out] ref).
        /// Callers that can only hand over SAFEARRAYs by reference, such as VB-style clients, need
        /// this form. The array may come back to the caller after the call.
        /// </summary>
        [DispId(215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add_vb(
            [In]      
            [MarshalAs(UnmanagedType.BStr)]      
            string Name, 
                
            [In, Out]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))]      
            ref Array FunctionPoints);

        /// <summary>
        /// By-reference counterpart of Modify, for clients that pass SAFEARRAYs only by reference.
        /// The point array may be written back to the caller.
        /// </summary>
        [DispId(216)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Modify_vb(
            [In]      
            int Index, 
                
            [In, Out]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))]      
            ref Array FunctionPoints);
    
        /// <summary>
        /// Add with an extra EDisplacementType argument stored with the function. This adds a
        /// parameter rather than changing Add, so existing callers of Add keep working; each entry
        /// has its own DispId.
        /// </summary>
        [DispId(219)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add_V27(
            [In]      
            [MarshalAs(UnmanagedType.BStr)]      
            string Name, 
                
            [In]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))]      
            Array FunctionPoints, 
                
            [In]      
            EDisplacementType DisplacementType);

        /// <summary>
        /// By-reference form of Add_V27, combining the ref point array of Add_vb with the
        /// displacement type.
        /// </summary>
        [DispId(220)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add_vb_V27(
            [In]      
            [MarshalAs(UnmanagedType.BStr)]      
            string Name, 
                
            [In, Out]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))]      
            ref Array FunctionPoints, 
                
            [In]      
            EDisplacementType DisplacementType);

        /// <summary>
        /// Imports a point list from a file under a new name, like AddFromFile, but also records
        /// the displacement type. That type can later be read back through get_DisplacementType.
        /// </summary>
        [DispId(221)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddFromFile_V27(
            [In]      
            [MarshalAs(UnmanagedType.BStr)]      
            string Name, 
                
            [In]      
            [MarshalAs(UnmanagedType.BStr)]      
            string FileName, 
                
            [In]      
            EDisplacementType DisplacementType);

        /// <summary>
        /// Property getter exposed as a COM property (SpecialName get_). Unlike the other members,
        /// it returns the EDisplacementType value itself, not an int status code.
        /// </summary>
        [DispId(222)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        EDisplacementType get_DisplacementType([In] int Index);
    }

    /// <summary>
    /// Delegate forms of the event methods below, marked ComVisible(false) so they stay on the .NET
    /// side and are not exported to COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMPushoverHingeFunctionsEvents_ClearedEventHandler();

    [ComVisible(false)]
    public delegate void IAxisVMPushoverHingeFunctionsEvents_DeletedEventHandler(
        [In]      
        int Index);

    [ComVisible(false)]
    public delegate void IAxisVMPushoverHingeFunctionsEvents_ErrorEventHandler(
        [In]      
        int Index, 
            
        [In]      
        int ErrorCode);

    /// <summary>
    /// Dispatch-only source interface for the hinge function events. Calls arrive through IDispatch
    /// by DispId, so the DispIds below must stay exactly as they are for the events to reach a
    /// sink.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("1C2AFE79-59ED-425D-ADE1-59EE65C8AEC1")]
    [InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMPushoverHingeFunctionsEvents
    {
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Cleared();

        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Deleted(
            [In]      
            int Index);

        /// <summary>
        /// Raised with the Index of the affected function and a numeric ErrorCode.
        /// </summary>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Error(
            [In]      
            int Index, 
                
            [In]      
            int ErrorCode);
    }

    /// <summary>
    /// Dual interface, callable both through the vtable and through IDispatch. Most members return
    /// an int status code, with data handed back through out or ref parameters.
    /// </summary>
    [Guid("54EE792B-599F-4551-88DD-F3E29D3ED224")]
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMRCBeamDesign
    {
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetLines(
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]      
            out Array LineIds);

        /// <summary>
        /// Runs the design for one result selection and fills parallel output arrays. SectionCount
        /// is returned together with the arrays. The rebar counts (VT_I4) and the URow values
        /// (VT_R8) come as separate top, bottom and _CC arrays, so every array must be read for the
        /// same call.
        /// </summary>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Calculate(
            [In]      
            EResultType ResultType, 
                
            [In]      
            int LoadCaseOrCombinationOrEnvelopeUID, 
                
            [In]      
            int LoadLevel, 
                
            [In]      
            EAnalysisType AnalysisType, 
                
            [In]      
            ELongBoolean Creep, 

            out int SectionCount,

            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamDesignResult))]      
            out Array Results,

            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamDesignCrackResults))]      
            out Array CrackResults,

            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamDesignReqReinfs))]      
            out Array RequiredReinforcements,

            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]      
            out Array NumberOfRebars_Top, 

            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]      
            out Array NumberOfRebars_Bottom, 

            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]      
            out Array NumberOfRebars_Top_CC, 

            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]      
            out Array NumberOfRebars_Bottom_CC,

            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)]      
            out Array URow_Top, 

            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)]      
            out Array URow_Bottom, 

            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)]      
            out Array URow_Top_CC, 

            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)]      
            out Array URow_Bottom_CC,
                
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamDesignDeflectionResults))]      
            out Array DeflectionsRel, 

            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamDesignDeflectionResults))]      
            out Array DeflectionsAbs);

        /// <summary>
        /// The parameter record is passed by reference and filled in place. The code-specific
        /// parameters come back as a raw byte SAFEARRAY (VT_UI1), which is left uninterpreted here.
        /// </summary>
        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetDesignParameters(
            [In, Out]      
            ref RRCBeamDesignParameters RCBeamDesignParameters, 
                
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)]      
            out Array DesignCodeParameters);

        /// <summary>
        /// Takes the parameter record by reference and the code-specific parameters as a byte
        /// SAFEARRAY.
        /// </summary>
        [DispId(208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetDesignParameters(
            [In, Out]      
            ref RRCBeamDesignParameters RCBeamDesignParameters, 
                
            [In]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)]      
            Array DesignCodeParameters);

        /// <summary>
        /// By-reference form of SetDesignParameters for clients that pass SAFEARRAYs only by
        /// reference.
        /// </summary>
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetDesignParameters_vb(
            [In, Out]      
            ref RRCBeamDesignParameters RCBeamDesignParameters, 
                
            [In, Out]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)]      
            ref Array DesignCodeParameters);

        [DispId(213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Clear();

        /// <summary>
        /// MemberIds and PartialRCBeamDesignParameters are passed as two separate arrays: VT_I4 ids
        /// and RPartialRCBeamDesignParameters records.
        /// </summary>
        [DispId(224)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddMembers(
            [In]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]      
            Array MemberIds, 
                
            [In]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPartialRCBeamDesignParameters))]      
            Array PartialRCBeamDesignParameters);

        [DispId(225)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddMembers_vb(
            [In, Out]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]      
            ref Array MemberIds, 
                
            [In, Out]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPartialRCBeamDesignParameters))]      
            ref Array PartialRCBeamDesignParameters);

        /// <summary>
        /// Same shape as AddMembers, but takes line ids instead of member ids.
        /// </summary>
        [DispId(226)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddLines(
            [In]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]      
            Array LineIds, 
                
            [In]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPartialRCBeamDesignParameters))]      
            Array PartialRCBeamDesignParameters);

        [DispId(227)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddLines_vb(
            [In, Out]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]      
            ref Array LineIds, 
                
            [In, Out]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPartialRCBeamDesignParameters))]      
            ref Array PartialRCBeamDesignParameters);

        [DispId(228)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetPartialRCBeamDesignParameters(
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPartialRCBeamDesignParameters))]      
            out Array PartialRCBeamDesignParameters);
        
        /// <summary>
        /// Variant that uses the RRCBeamDesignParameters_V173 record. Only that record type fits
        /// this DispId, and the byte array is passed by reference.
        /// </summary>
        [DispId(229)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetDesignParameters_V173(
            [In, Out]      
            ref RRCBeamDesignParameters_V173 RCBeamDesignParameters, 
                
            [In, Out]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)]      
            ref Array DesignCodeParameters);

        [DispId(230)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetDesignParameters_V173(
            [In, Out]      
            ref RRCBeamDesignParameters_V173 RCBeamDesignParameters, 
                
            [In]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)]      
            Array DesignCodeParameters);

        /// <summary>
        /// Variant that uses the RRCBeamDesignParameters_V181 record. Each parameter record layout
        /// has its own DispId pair for get and set.
        /// </summary>
        [DispId(231)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetDesignParameters_V181(
            [In, Out]      
            ref RRCBeamDesignParameters_V181 RCBeamDesignParameters, 
                
            [In, Out]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)]      
            ref Array DesignCodeParameters);

        [DispId(232)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetDesignParameters_V181(
            [In, Out]      
            ref RRCBeamDesignParameters_V181 RCBeamDesignParameters, 
                
            [In]      
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)]      
            Array DesignCodeParameters);
    }

    /// <summary>
    /// Dispatch-only event source for the beam design. Its single Error event is paired with the
    /// delegate that follows.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    [Guid("23360301-1022-4860-A1D9-BCC8C3645E9B")]
    [InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMRCBeamDesignEvents
    {
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Error(
            [In]      
            int Index, 
                
            [In]      
            int ErrorCode);
    }

    [ComVisible(false)]
    public delegate void IAxisVMRCBeamDesignEvents_ErrorEventHandler(
        [In]      
        int Index, 
            
        [In]      
        int ErrorCode);
}
