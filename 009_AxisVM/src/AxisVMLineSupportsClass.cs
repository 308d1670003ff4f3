namespace AxisVM {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

	/// <summary>AxisVMLineSupportsClass</summary>
    [ComImport]
    [Guid("B3432420-A79D-4518-84E1-769658B828B3")]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ComSourceInterfaces("AxisVM.IAxisVMLineSupportsEvents\0\0")]
    public class AxisVMLineSupportsClass : IAxisVMLineSupports, AxisVMLineSupports, IAxisVMLineSupportsEvents_Event {
        /// <summary>Selected</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcb)]
        public virtual extern ELongBoolean get_Selected([In, MarshalAs(UnmanagedType.I4)] int Index);

        /// <summary>Selected</summary>
        [DispId(0xcb)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_Selected([In, MarshalAs(UnmanagedType.I4)] int Index, [In] ELongBoolean Value);

        /// <summary>Delete</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcd)]
        public virtual extern int Delete([In, MarshalAs(UnmanagedType.I4)] int Index);

        /// <summary>DeleteSelected</summary>
        [DispId(0xce)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int DeleteSelected();

        /// <summary>AddEdgeGlobal</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcf)]
        public virtual extern int AddEdgeGlobal([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int EdgeId, [In] int SurfaceId1, [In] int SurfaceId2, [In] int DomainId1, [In] int DomainId2);

        /// <summary>AddEdgeRelative</summary>
        [DispId(0xd0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddEdgeRelative([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int EdgeId, [In] int SurfaceId1, [In] int SurfaceId2, [In] int DomainId1, [In] int DomainId2);

        /// <summary>AddBeamElasticFoundation</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd1)]
        public virtual extern int AddBeamElasticFoundation([In] int BeamLineId, [In, Out] ref RStiffnessesXYZ StiffnessesXYZ, [In, Out] ref RNonLinearityXYZ NonLinearityXYZ, [In, Out] ref RResistancesXYZ ResistancesXYZ);

        /// <summary>AddRibElasticFoundation</summary>
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddRibElasticFoundation([In] int RibLineId, [In, Out] ref RStiffnessesXYZ StiffnessesXYZ, [In, Out] ref RNonLinearityXYZ NonLinearityXYZ, [In, Out] ref RResistancesXYZ ResistancesXYZ);

        /// <summary>SectionCount</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd3)]
        public virtual extern int get_SectionCount([In, MarshalAs(UnmanagedType.I4)] int Index, [In] EAnalysisType AnalysisType);

        /// <summary>GetSelectedItemIds</summary>
        [DispId(0xd4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemIds);

        /// <summary>LineId</summary>
        [DispId(0xd5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int get_LineId([In, MarshalAs(UnmanagedType.I4)] int Index);

        /// <summary>HaveStiffnessCalcParams</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd6)]
        public virtual extern ELongBoolean get_HaveStiffnessCalcParams([In, MarshalAs(UnmanagedType.I4)] int Index);

        /// <summary>GetNodeIds</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd7)]
        public virtual extern int GetNodeIds([In, MarshalAs(UnmanagedType.I4)] int Index, [MarshalAs(UnmanagedType.I4), Out] out int StartNodeID, [MarshalAs(UnmanagedType.I4), Out] out int EndNodeID);

        /// <summary>GetTrMatrix</summary>
        [DispId(0xd8)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetTrMatrix([In, MarshalAs(UnmanagedType.I4)] int Index, [In, Out] ref RMatrix3x3 Value);

        /// <summary>BulkAdd</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd9)]
        public virtual extern int BulkAdd([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RBulkLineSupport))] Array LineSupports, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array Indexes);

        /// <summary>AddEdgeGlobalPasternak</summary>
        [DispId(0xda)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddEdgeGlobalPasternak([In, Out] ref RStiffnesses Stiffnesses, [In] double ShearStiffness, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int EdgeId, [In] int SurfaceId1, [In] int SurfaceId2, [In] int DomainId1, [In] int DomainId2);

        /// <summary>AddEdgeRelativePasternak</summary>
        [DispId(0xdb)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddEdgeRelativePasternak([In, Out] ref RStiffnesses Stiffnesses, [In] double ShearStiffness, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int EdgeId, [In] int SurfaceId1, [In] int SurfaceId2, [In] int DomainId1, [In] int DomainId2);

        /// <summary>AddBeamPasternakFoundation</summary>
        [DispId(0xdc)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddBeamPasternakFoundation([In] int BeamLineId, [In, Out] ref RStiffnessesXYZ StiffnessesXYZ, [In] double ShearStiffness, [In, Out] ref RNonLinearityXYZ NonLinearityXYZ, [In, Out] ref RResistancesXYZ ResistancesXYZ);

        /// <summary>AddRibPasternakFoundation</summary>
        [DispId(221)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddRibPasternakFoundation([In] int RibLineId, [In, Out] ref RStiffnessesXYZ StiffnessesXYZ, [In] double ShearStiffness, [In, Out] ref RNonLinearityXYZ NonLinearityXYZ, [In, Out] ref RResistancesXYZ ResistancesXYZ);

        /// <summary>BulkAddPasternak</summary>
        [DispId(0xde)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkAddPasternak([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RBulkWSLineSupport))] Array LineSupports, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array Indexes);

        /// <summary>Item</summary>
        [DispId(0)]
        public virtual extern AxisVMLineSupport this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(250)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(251)]
        public virtual extern int SelCount { [MethodImpl(MethodImplOptions.InternalCall)] get; }
    }
}
