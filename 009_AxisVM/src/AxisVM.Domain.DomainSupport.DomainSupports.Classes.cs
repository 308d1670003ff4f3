#pragma warning disable 1591

namespace AxisVM
{
    /// <summary>
    /// The runtime binds this class to the registered COM class through this GUID. If it changes,
    /// creating an instance no longer reaches the program's object.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("3AF535E2-0A8A-482B-B745-E0BAF03A289F")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    public class AxisVMDomainClass :
        IAxisVMDomain,
        AxisVMDomain
    {
        /// <summary>
        /// The LineIds array must hold 32-bit integers, because it is marshaled as a VT_I4
        /// SAFEARRAY. An array of another element type fails during marshaling, before the program
        /// ever sees the call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(213)]
        public virtual extern int AddHole(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds);
        
        /// <summary>
        /// SurfaceAttr is passed by reference in both directions. The struct is copied to the COM
        /// side and copied back after the call, so the caller's value may change even though this
        /// is a modify call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(214)]
        public virtual extern int Modify(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RSurfaceAttr SurfaceAttr);
        
        /// <summary>
        /// The three error arrays are out parameters, so the marshaler assigns them on every
        /// successful return. A caller that needs the errors should read them only after the call.
        /// The mesh parameter struct is also copied back and can come back altered.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(215)]
        public virtual extern int GenerateMesh(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RDomainMeshParameters MeshParameters,
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorCodes,
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorPoints,
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorLines);
        
        /// <summary>
        /// Because the struct is passed by reference, C# requires it to be definitely assigned
        /// before the call, even though this is a getter. A default-initialized struct is enough;
        /// the call overwrites it on the way back.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(216)]
        public virtual extern int GetSurfaceAttr(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RSurfaceAttr Value);
        
        /// <summary>
        /// The struct is copied back after the call, so any adjustment the program makes to the
        /// stored attributes shows up in the caller's copy.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(217)]
        public virtual extern int SetSurfaceAttr(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RSurfaceAttr Value);
        
        /// <summary>
        /// The vector is returned through a reference struct rather than as a return value. The int
        /// result is the method's own return value. A failing HRESULT surfaces as a COMException
        /// instead, because PreserveSig is not set.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(218)]
        public virtual extern int GetNormalVector(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RPoint3d Value);
        
        /// <summary>
        /// The matrix struct is filled in place. Pass an initialized instance, since the parameter
        /// is ref and not out.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(219)]
        public virtual extern int GetTrMatrix(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RMatrix3x3 Value);
        
        /// <summary>
        /// This getter and setter use RDomainMeshParameters. The _V171 members further down use
        /// RDomainMeshParameters_V171. The two structs are not interchangeable, because each
        /// signature is fixed by its own dispatch id.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(220)]
        public virtual extern int GetMeshParameters(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RDomainMeshParameters Value);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(221)]
        public virtual extern int SetMeshParameters(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RDomainMeshParameters Value);
        
        /// <summary>
        /// LineIds has the same VT_I4 element rule as AddHole. The array is passed in only, so the
        /// caller's reference is never replaced.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(222)]
        public virtual extern int SetContourLines(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds);
        
        /// <summary>
        /// HoleIndex is passed by value. This wrapper does no range check, so an out-of-range index
        /// is left to the COM side to reject.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(223)]
        public virtual extern int DeleteHole(
            [global::System.Runtime.InteropServices.InAttribute()] int HoleIndex);
        
        /// <summary>
        /// The result is a SAFEARRAY of VT_RECORD whose element type is RSurfaceCoordinates. The
        /// record layout of that struct must match the type library definition, or the elements
        /// will be read with the wrong layout.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(224)]
        public virtual extern int GetMeshSurfacesCoordinates(
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RSurfaceCoordinates))] out System.Array SurfacesCoordinates);
        
        /// <summary>
        /// SpecialName marks this as the getter of an indexed property. COM callers see it as the
        /// HoleArea property with HoleIndex as its argument, not as a method named get_HoleArea.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(225)]
        public virtual extern double get_HoleArea(
            [global::System.Runtime.InteropServices.InAttribute()] int HoleIndex);
        
        /// <summary>
        /// DomainIds comes back as a VT_I4 SAFEARRAY. Cast its elements to int when reading them
        /// through System.Array.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(232)]
        public virtual extern int GetInnerDomainIds(
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array DomainIds);
        
        /// <summary>
        /// DesignCodeParameters is a byte array (VT_UI1) returned alongside the struct. Its
        /// contents are opaque at this layer and are passed around as raw bytes.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(234)]
        public virtual extern int GetReinforcementParameters(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RReinforcementParameters ReinforcementParameters,
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_UI1)] out System.Array DesignCodeParameters);
        
        /// <summary>
        /// The byte array goes in only, while the struct travels both ways. The _vb variant below
        /// passes the array by reference instead.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(235)]
        public virtual extern int SetReinforcementParameters(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RReinforcementParameters ReinforcementParameters,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array DesignCodeParameters);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(237)]
        public virtual extern int DeleteReinforcementParameters();
        
        /// <summary>
        /// Both the hole index and the replacement line ids are inputs. The array must hold 32-bit
        /// integers.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(239)]
        public virtual extern int ModifyHole(
            [global::System.Runtime.InteropServices.InAttribute()] int HoleIndex,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds);
        
        /// <summary>
        /// The three foundation structs go to the COM side together and are each copied back. All
        /// three must be initialized before the call, because they are ref parameters.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(240)]
        public virtual extern int SetElasticFoundation(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RStiffnessesXYZ StiffnessesXYZ,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RNonLinearityXYZ NonLinearityXYZ,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RResistancesXYZ ResistancesXYZ);
        
        /// <summary>
        /// This getter fills the same three structs as SetElasticFoundation. Each one must still be
        /// definitely assigned before the call because of ref.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(241)]
        public virtual extern int GetElasticFoundation(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RStiffnessesXYZ StiffnessesXYZ,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RNonLinearityXYZ NonLinearityXYZ,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RResistancesXYZ ResistancesXYZ);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(243)]
        public virtual extern int DeleteElasticFoundation();
        
        /// <summary>
        /// Unlike AddHole, LineIds is a ref array here, in and out. After the call the variable may
        /// refer to a different array instance, so do not keep an alias to the old one.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(248)]
        public virtual extern int AddHole_vb(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array LineIds);
        
        /// <summary>
        /// The array and the struct are both passed by reference. Either can be replaced or
        /// modified when the call returns.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(249)]
        public virtual extern int Modify_vb(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array LineIds,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RSurfaceAttr SurfaceAttr);
        
        /// <summary>
        /// This is the by-reference counterpart of SetContourLines, with the same VT_I4 element
        /// rule.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(250)]
        public virtual extern int SetContourLines_vb(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array LineIds);
        
        /// <summary>
        /// Only LineIds is by reference. HoleIndex is still passed by value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(251)]
        public virtual extern int ModifyHole_vb(
            [global::System.Runtime.InteropServices.InAttribute()] int HoleIndex,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array LineIds);
        
        /// <summary>
        /// The byte array is by reference here, so the caller's array variable can be reassigned by
        /// the call, unlike in SetReinforcementParameters.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(256)]
        public virtual extern int SetReinforcementParameters_vb(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RReinforcementParameters ReinforcementParameters,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array DesignCodeParameters);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(258)]
        public virtual extern int DeleteMesh();
        
        /// <summary>
        /// The stiffness factors struct is copied both ways. Pass an initialized value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(259)]
        public virtual extern int GetSurfaceStiffnessFactors(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RSurfaceStiffnessFactors Value);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(260)]
        public virtual extern int SetSurfaceStiffnessFactors(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RSurfaceStiffnessFactors Value);
        
        /// <summary>
        /// a, b and d are 3x3 matrices and S is a 2x2 matrix. All four are filled in place and must
        /// be assigned before the call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(261)]
        public virtual extern int GetCustomStiffnessMatrix(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RMatrix3x3 a,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RMatrix3x3 b,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RMatrix3x3 d,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RMatrix2x2 S);
        
        /// <summary>
        /// All four matrices are sent together and each one is copied back after the call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(262)]
        public virtual extern int SetCustomStiffnessMatrix(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RMatrix3x3 a,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RMatrix3x3 b,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RMatrix3x3 d,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RMatrix2x2 S);
        
        /// <summary>
        /// This getter and the setter below share dispatch id 263, which is how COM pairs them into
        /// one indexed property keyed by Component. Giving them different ids would split the
        /// property apart.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(263)]
        public virtual extern double get_StiffnessReduction_V153(
            [global::System.Runtime.InteropServices.InAttribute()] AxisVM.ESurfaceStiffnessReduction Component);
        
        /// <summary>
        /// SpecialName and the shared id mark this as the property setter. Value comes last, after
        /// the index argument, as COM property setters require.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(263)]
        public virtual extern void set_StiffnessReduction_V153(
            [global::System.Runtime.InteropServices.InAttribute()] AxisVM.ESurfaceStiffnessReduction Component,
            [global::System.Runtime.InteropServices.InAttribute()] double Value);
        
        /// <summary>
        /// This takes RDomainMeshParameters_V171 rather than RDomainMeshParameters. The error
        /// arrays are out VT_I4 SAFEARRAYs, as in GenerateMesh.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(264)]
        public virtual extern int GenerateMesh_V171(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RDomainMeshParameters_V171 MeshParameters,
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorCodes,
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorPoints,
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorLines);
        
        /// <summary>
        /// This must be used with SetMeshParameters_V171. Mixing it with the non-suffixed pair uses
        /// a different struct type.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(265)]
        public virtual extern int GetMeshParameters_V171(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RDomainMeshParameters_V171 Value);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(266)]
        public virtual extern int SetMeshParameters_V171(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RDomainMeshParameters_V171 Value);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(267)]
        public virtual extern System.Array ContourLines { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] get; }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(268)]
        public virtual extern string Name { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(269)]
        public virtual extern double Weight { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(270)]
        public virtual extern double Area { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(271)]
        public virtual extern double Volume { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(272)]
        public virtual extern ELongBoolean ElasticFoundationExists { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(273)]
        public virtual extern int StoreyId { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(274)]
        public virtual extern ELongBoolean IsWall { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(275)]
        public virtual extern int UID { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(276)]
        public virtual extern ELongBoolean MeshExists { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(277)]
        public virtual extern System.Array MeshSurfaceIds { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(278)]
        public virtual extern int HoleCount { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(279)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)]
        public virtual extern System.Array get_HoleLines([global::System.Runtime.InteropServices.InAttribute()] int Index);
        [global::System.Runtime.InteropServices.DispIdAttribute(280)]
        public virtual extern ELongBoolean ReinforcementParametersExists { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(281)]
        public virtual extern ELongBoolean IsSlab { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(282)]
        public virtual extern ELongBoolean IsOtherType { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    }
    
    /// <summary>
    /// This GUID identifies the support COM class. Changing it breaks binding to the registered
    /// object.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("AEDBFF94-2970-44B0-B178-E3682478127D")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    public class AxisVMDomainSupportClass :
        IAxisVMDomainSupport,
        AxisVMDomainSupport
    {
        /// <summary>
        /// The stiffness struct is passed by reference and filled by the call. Initialize it before
        /// passing.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern int GetStiffnessesXYZ(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RStiffnessesXYZ Value);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern int SetStiffnessesXYZ(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RStiffnessesXYZ Value);
        
        /// <summary>
        /// The non-linearity struct is returned in place through the ref parameter.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(204)]
        public virtual extern int GetNonLinearityXYZ(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RNonLinearityXYZ Value);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(205)]
        public virtual extern int SetNonLinearityXYZ(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RNonLinearityXYZ Value);
        
        /// <summary>
        /// The resistances struct is returned in place through the ref parameter.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(206)]
        public virtual extern int GetResistancesXYZ(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RResistancesXYZ Value);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern int SetResistancesXYZ(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RResistancesXYZ Value);
        
        /// <summary>
        /// The double is ref, so the caller must assign it before the call. The value is
        /// overwritten on return.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(210)]
        public virtual extern int GetPasternakStiffness(
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref double Value);
        
        /// <summary>
        /// Unlike the getter, the value is passed by value. Nothing is copied back to the caller.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern int SetPasternakStiffness(
            [global::System.Runtime.InteropServices.InAttribute()] double Value);
    }
    
    /// <summary>
    /// The event source list in ComSourceInterfaces is null-separated and ends with a double null.
    /// Removing the trailing nulls can stop the event interface from being found.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("F3591C25-0ACF-4B88-BC02-880F49785414")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [global::System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMDomainSupportsEvents\0\0")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    public class AxisVMDomainSupportsClass :
        IAxisVMDomainSupports,
        AxisVMDomainSupports,
        IAxisVMDomainSupportsEvents_Event
    {
        /// <summary>
        /// This getter and set_Selected share dispatch id 203, which makes them one indexed
        /// Selected property keyed by Index.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern AxisVM.ELongBoolean get_Selected(
            [global::System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// This is the setter half of the Selected property. Its id must stay equal to the
        /// getter's.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern void set_Selected(
            [global::System.Runtime.InteropServices.InAttribute()] int Index,
            [global::System.Runtime.InteropServices.InAttribute()] AxisVM.ELongBoolean Value);
        
        /// <summary>
        /// Index is positional within the collection. This wrapper does not check it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(205)]
        public virtual extern int Delete(
            [global::System.Runtime.InteropServices.InAttribute()] int Index);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(206)]
        public virtual extern int DeleteSelected();
        
        /// <summary>
        /// All three structs are ref and must be initialized. DomainId is passed by value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern int AddDomainElasticFoundation(
            [global::System.Runtime.InteropServices.InAttribute()] int DomainId,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RStiffnessesXYZ StiffnessesXYZ,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RNonLinearityXYZ NonLinearityXYZ,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RResistancesXYZ ResistancesXYZ);
        
        /// <summary>
        /// One ELongBoolean argument decides whether every item is selected or deselected.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(208)]
        public virtual extern int SelectAll(
            [global::System.Runtime.InteropServices.InAttribute()] AxisVM.ELongBoolean Select);
        
        /// <summary>
        /// SpecialName makes this an indexed DomainId property on the COM side. It returns the id
        /// for the item at Index.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(209)]
        public virtual extern int get_DomainId(
            [global::System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// ItemIds comes back as a VT_I4 SAFEARRAY that the marshaler assigns on return.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(210)]
        public virtual extern int GetSelectedItemIds(
            [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIds);
        
        /// <summary>
        /// ShearStiffness is passed by value, between two ref structs. Argument order must match
        /// the interface exactly, because the runtime does not reorder arguments when calling
        /// through the interface.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(213)]
        public virtual extern int AddDomainPasternakSupport(
            [global::System.Runtime.InteropServices.InAttribute()] int DomainId,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RStiffnessesXYZ StiffnessesXYZ,
            [global::System.Runtime.InteropServices.InAttribute()] double ShearStiffness,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RNonLinearityXYZ NonLinearityXYZ,
            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OutAttribute()] ref AxisVM.RResistancesXYZ ResistancesXYZ);
    }
}
