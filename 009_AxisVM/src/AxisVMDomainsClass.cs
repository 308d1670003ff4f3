namespace AxisVM
{
    /// <summary>
    /// This is a COM import, so every member is dispatched to the registered COM class and none has
    /// a managed body. The Guid must match the coclass in the type library, or activation and casts
    /// to the implemented interfaces fail.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("4246B420-C1BF-4189-BC4D-423069EFAA2A")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMDomainsEvents\0\0")]
    public class AxisVMDomainsClass : AxisVM.IAxisVMDomains, AxisVM.AxisVMDomains, AxisVM.IAxisVMDomainsEvents_Event
    {
        
        /// <summary>
        /// The getter and setter share DispId 203, so late-bound callers see them as one indexed
        /// property, Selected. The two methods must keep the same DispId.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(203)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern AxisVM.ELongBoolean get_Selected([global::System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// Selection is written through an ELongBoolean rather than bool, so the value crosses COM
        /// as the enum's underlying integer.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(203)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Selected([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] AxisVM.ELongBoolean Value);
        
        /// <summary>
        /// LineIds crosses as a SafeArray of 32-bit integers (VT_I4), so its element type must be
        /// int. SurfaceAttr is passed by reference with In and Out, so the struct is copied to the
        /// callee and copied back afterwards, and any changes the callee makes are visible to the
        /// caller.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(205)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Add([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RSurfaceAttr SurfaceAttr);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(206)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Delete([global::System.Runtime.InteropServices.In()] int Index);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(207)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DeleteSelected();
        
        /// <summary>
        /// MeshParameters is copied in and back out. ErrorCodes, ErrorPoints and ErrorLines are out
        /// SafeArrays of 32-bit integers that the callee allocates. Any arrays the caller passes in
        /// are not read.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(208)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GenerateMeshOnSelectedDomains([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RDomainMeshParameters MeshParameters, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorCodes, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorPoints, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorLines);
        
        /// <summary>
        /// ItemIds is allocated by the callee as a VT_I4 SafeArray.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(209)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetSelectedItemIds([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIds);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(210)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SelectAllWalls([global::System.Runtime.InteropServices.In()] AxisVM.ELongBoolean Select);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(211)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SelectAllSlabs([global::System.Runtime.InteropServices.In()] AxisVM.ELongBoolean Select);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(212)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SelectAllOthers([global::System.Runtime.InteropServices.In()] AxisVM.ELongBoolean Select);
        
        /// <summary>
        /// StoreyId is passed as a plain 32-bit int alongside the ELongBoolean flag.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(213)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SelectAllWallsAtStorey([global::System.Runtime.InteropServices.In()] AxisVM.ELongBoolean Select, [global::System.Runtime.InteropServices.In()] int StoreyId);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(214)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SelectAllSlabsAtStorey([global::System.Runtime.InteropServices.In()] AxisVM.ELongBoolean Select, [global::System.Runtime.InteropServices.In()] int StoreyId);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(215)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SelectAllOthersAtStorey([global::System.Runtime.InteropServices.In()] AxisVM.ELongBoolean Select, [global::System.Runtime.InteropServices.In()] int StoreyId);
        
        /// <summary>
        /// DomainIds is allocated by the callee as a VT_I4 SafeArray.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(216)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetSelectedWallIds([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array DomainIds);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(217)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetSelectedSlabIds([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array DomainIds);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(218)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetSelectedOtherIds([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array DomainIds);
        
        /// <summary>
        /// FormatStr is marshalled as a BSTR and NewBase as a 32-bit int.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(219)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int RenameSelectedDomains([global::System.Runtime.InteropServices.In()] int NewBase, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatStr);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(220)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DeleteReinforcementParametersFromSelectedDomains();
        
        /// <summary>
        /// This takes no mesh-parameter struct, so only the three out error arrays cross the
        /// boundary. The callee allocates them in the same way as in GenerateMeshOnSelectedDomains.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(221)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GenerateMeshOnSelectedDomainsWithOriginalParams([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorCodes, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorPoints, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorLines);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(222)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DeleteNameOfAllDomains();
        
        /// <summary>
        /// get_UID and get_IndexOfUID convert in opposite directions, index to UID and UID to
        /// index. A UID read here can be passed to get_IndexOfUID to find the index again.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(223)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int get_UID([global::System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// This method matches Add, except that LineIds is a ref SafeArray marked In and Out. The
        /// callee may replace the array the caller holds, so read LineIds again after the call
        /// instead of keeping an old reference.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(224)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Add_vb([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array LineIds, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RSurfaceAttr SurfaceAttr);
        
        /// <summary>
        /// This takes a UID and returns an index, reversing get_UID.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(225)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int get_IndexOfUID([global::System.Runtime.InteropServices.In()] int UID);
        
        /// <summary>
        /// DispId 226 is shared by this getter and set_StiffnessReduction. Together they form one
        /// indexed property that takes a single value per domain.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(226)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double get_StiffnessReduction([global::System.Runtime.InteropServices.In()] int Index);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(226)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_StiffnessReduction([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] double Value);
        
        /// <summary>
        /// DomainVariableThickness is ref In and Out even for the getter, so pass an initialised
        /// struct.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(229)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetVariableThickness([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RDomainVariableThickness DomainVariableThickness);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(230)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetVariableThickness([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RDomainVariableThickness DomainVariableThickness);
        
        /// <summary>
        /// DomainExcentricity is ref In and Out even for the getter, so pass an initialised struct.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(231)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetExcentricity([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RDomainExcentricity DomainExcentricity);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(232)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetExcentricity([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RDomainExcentricity DomainExcentricity);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(233)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CreateNewExcentricityGroup();
        
        /// <summary>
        /// Origin, x and y are all ref In and Out. The caller must supply initialised structs even
        /// for a read, because each one is marshalled into the call before its result is copied
        /// back.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(234)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetRibbedDomainParameters([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RPoint3d Origin, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RRibbedDomainParameters x, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RRibbedDomainParameters y);
        
        /// <summary>
        /// The argument shapes match GetRibbedDomainParameters, so structs filled by the getter can
        /// be edited and passed straight back.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(235)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetRibbedDomainParameters([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RPoint3d Origin, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RRibbedDomainParameters x, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RRibbedDomainParameters y);
        
        /// <summary>
        /// XLAMindex and TopLayerDirection are plain out values written by the callee.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(236)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetXLAMParameters([global::System.Runtime.InteropServices.In()] int Index, out int XLAMindex, out AxisVM.EXLAMTopLayerDirection TopLayerDirection);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(237)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetXLAMParameters([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] int XLAMindex, [global::System.Runtime.InteropServices.In()] AxisVM.EXLAMTopLayerDirection TopLayerDirection);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(238)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern AxisVM.ELongBoolean get_IsRibbed([global::System.Runtime.InteropServices.In()] int Index);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(239)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern AxisVM.ELongBoolean get_IsXLAM([global::System.Runtime.InteropServices.In()] int Index);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(240)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern AxisVM.ELongBoolean get_IsExcentic([global::System.Runtime.InteropServices.In()] int Index);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(241)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern AxisVM.ELongBoolean get_HasVariableThickness([global::System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// DomainIds is an input VT_I4 SafeArray and the array itself is not copied back.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(242)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DeleteMeshes([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array DomainIds);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(243)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DeleteAllMeshes();
        
        /// <summary>
        /// The four matrices are all ref In and Out: three RMatrix3x3 values named a, b and d, and
        /// one RMatrix2x2 named S. The caller must pass initialised structs so they can be
        /// marshalled in.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(244)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetCustomStiffnessMatrix([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RMatrix3x3 a, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RMatrix3x3 b, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RMatrix3x3 d, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RMatrix2x2 S);
        
        /// <summary>
        /// The argument order a, b, d, S must match GetCustomStiffnessMatrix so that values read
        /// there can be written back unchanged.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(245)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetCustomStiffnessMatrix([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RMatrix3x3 a, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RMatrix3x3 b, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RMatrix3x3 d, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RMatrix2x2 S);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(246)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CutSelected();
        
        /// <summary>
        /// LineIdCounts and BulkLineIds are separate VT_I4 SafeArrays, with SurfaceAttrs as a
        /// SafeArray of RSurfaceAttr records. If each count says how many line ids in BulkLineIds
        /// belong to one new domain, then counts {3, 4} with seven line ids would describe two
        /// domains: ids 0 to 2 and ids 3 to 6. DomainIds is an out array, so the callee allocates
        /// it and any array passed in is ignored.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(247)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int BulkAdd([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIdCounts, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array BulkLineIds, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RSurfaceAttr))] System.Array SurfaceAttrs, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array DomainIds);
        
        /// <summary>
        /// DomainIds is passed in. LineIdCounts, BulkLineIds and SurfaceAttrs come back as new
        /// SafeArrays allocated by the callee, in the same layout that BulkAdd and BulkSetDomains
        /// take. SurfaceAttrs is marshalled as VT_RECORD, so RSurfaceAttr must keep a layout that
        /// matches the COM record.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(248)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int BulkGetDomains([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array DomainIds, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array LineIdCounts, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array BulkLineIds, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RSurfaceAttr))] out System.Array SurfaceAttrs);
        
        /// <summary>
        /// All four arrays are input only, so nothing written by the callee flows back into them.
        /// Keep the arrays in the same layout that BulkGetDomains returns, so that data read there
        /// can be edited and passed back.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(249)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int BulkSetDomains([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array DomainIds, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIdCounts, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array BulkLineIds, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RSurfaceAttr))] System.Array SurfaceAttrs);
        
        /// <summary>
        /// DispId 250 is shared with set_StiffnessReduction_V153. This is a separate indexed
        /// property from the 226 pair, taking a Component argument in addition to the index.
        /// Changing values through one pair is not shown here to update the other.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(250)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double get_StiffnessReduction_V153([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] AxisVM.ESurfaceStiffnessReduction Component);
        
        /// <summary>
        /// The setter takes Index, then Component, then Value. COM property-put places the value
        /// last, so this argument order must not be rearranged.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(250)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_StiffnessReduction_V153([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] AxisVM.ESurfaceStiffnessReduction Component, [global::System.Runtime.InteropServices.In()] double Value);
        
        /// <summary>
        /// SurfaceAttr and HollowCoreParams are both copied in and back out, so read them again
        /// after the call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(251)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddHollowCore([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RSurfaceAttr SurfaceAttr, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RDomainHollowCore HollowCoreParams);
        
        /// <summary>
        /// XLAMParams is out only here, but it is ref In and Out in SetXLAMParameters_V161 and
        /// AddXLAM. The getter needs no initialised struct, while the setter and the add method do.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(252)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetXLAMParameters_V161([global::System.Runtime.InteropServices.In()] int Index, out AxisVM.RXLAMParams XLAMParams);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(253)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetXLAMParameters_V161([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RXLAMParams XLAMParams);
        
        /// <summary>
        /// SurfaceAttr and XLAMParams are both copied in and back out, so read them again after the
        /// call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(254)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddXLAM([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RSurfaceAttr SurfaceAttr, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RXLAMParams XLAMParams);
        
        /// <summary>
        /// TrapezoidalParams is out, so the caller's copy is overwritten and its earlier contents
        /// are not sent.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(255)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetTrapezoidalParameters([global::System.Runtime.InteropServices.In()] int Index, out AxisVM.RDomainTrapezoidal TrapezoidalParams);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(256)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetTrapezoidalParameters([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RDomainTrapezoidal TrapezoidalParams);
        
        /// <summary>
        /// SurfaceAttr and TrapezoidalParams are both copied in and back out.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(257)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddTrapezoidal([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RSurfaceAttr SurfaceAttr, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RDomainTrapezoidal TrapezoidalParams);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(258)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern AxisVM.ELongBoolean get_IsTrapezoidal([global::System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// CompositeRibParams is out, so its earlier contents are not sent to the callee.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(259)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetCompositeRibParameters([global::System.Runtime.InteropServices.In()] int Index, out AxisVM.RDomainCompositeRib CompositeRibParams);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(260)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetCompositeRibParameters([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RDomainCompositeRib CompositeRibParams);
        
        /// <summary>
        /// SurfaceAttr and CompositeRibParams are both copied in and back out.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(261)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddCompositeRib([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RSurfaceAttr SurfaceAttr, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RDomainCompositeRib CompositeRibParams);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(262)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern AxisVM.ELongBoolean get_IsCompositeRib([global::System.Runtime.InteropServices.In()] int Index);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(263)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetRibbedDomainActual([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] AxisVM.ELongBoolean Actual);
        
        /// <summary>
        /// HollowCoreParams is out, so its earlier contents are not sent to the callee.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(264)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetHollowCoreParameters([global::System.Runtime.InteropServices.In()] int Index, out AxisVM.RDomainHollowCore HollowCoreParams);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(265)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetHollowCoreParameters([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RDomainHollowCore HollowCoreParams);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(266)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern AxisVM.ELongBoolean get_IsHollowCore([global::System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// This has the same shape as GenerateMeshOnSelectedDomains, but it takes
        /// RDomainMeshParameters_V171. The two parameter structs are distinct types, so one cannot
        /// be passed where the other is expected.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(267)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GenerateMeshOnSelectedDomains_V171([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref AxisVM.RDomainMeshParameters_V171 MeshParameters, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorCodes, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorPoints, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ErrorLines);
        
        /// <summary>
        /// DomainIds goes in and UIDs comes out as a callee-allocated VT_I4 SafeArray. It is the
        /// bulk form of get_UID.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(268)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int BulkGetUIDs([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array DomainIds, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array UIDs);
        
        /// <summary>
        /// Actual is returned through an out ELongBoolean, not as the return value. This differs
        /// from SetRibbedDomainActual, which takes it as input.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(269)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetRibbedDomainActual([global::System.Runtime.InteropServices.In()] int Index, out AxisVM.ELongBoolean Actual);
        [global::System.Runtime.InteropServices.DispIdAttribute(270)]
        public virtual extern int Count { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(0)]
        public virtual extern AxisVMDomain this[[global::System.Runtime.InteropServices.In()] int Index] { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(271)]
        public virtual extern int SelCount { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    }
}
