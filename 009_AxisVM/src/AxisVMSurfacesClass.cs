namespace AxisVM
{
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// COM coclass for the surface collection; every member is implemented by the host application,
    /// so the signatures, DispIds and marshalling attributes must match its type library exactly or
    /// calls bind to the wrong entry.
    /// </summary>
    [Guid("7A09F931-9BFB-435E-BC56-22D22D9951EA")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("AxisVM.IAxisVMSurfacesEvents\0\0")]
    [ComImport()]
    public class AxisVMSurfacesClass : IAxisVMSurfaces, AxisVMSurfaces, IAxisVMSurfacesEvents_Event
    {
        
        /// <summary>
        /// Getter and setter share DispId 203 because COM exposes them as one indexed property; the
        /// runtime tells them apart by the property get/put flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        [SpecialName()]
        public virtual extern ELongBoolean get_Selected([In()] int Index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        [SpecialName()]
        public virtual extern void set_Selected([In()] int Index, [In()] ELongBoolean Value);
        
        /// <summary>
        /// Line ids travel as a SAFEARRAY of 32-bit integers; SurfaceAttr is passed by reference in
        /// both directions, so the host may write back into the caller's record.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        public virtual extern int Add([In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds, [In()] int DomainId, [In()] [Out()] ref RSurfaceAttr SurfaceAttr);
        
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        public virtual extern int Delete([In()] int Index);
        
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(207)]
        public virtual extern int DeleteSelected();
        
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(208)]
        public virtual extern int SelectAll([In()] ELongBoolean Select);
        
        
        /// <summary>
        /// The out array is allocated by the host; its length gives the number of selected
        /// surfaces.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        public virtual extern int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array ItemIds);
        
        
        /// <summary>
        /// Output is a SAFEARRAY of RSurfaceCoordinates records, so that struct's layout must stay
        /// identical to the host's record definition.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]
        public virtual extern int GetAllCoordinatesOfSurfaces([In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array ItemIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceCoordinates))] out System.Array SurfacesCoordinates);
        
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(211)]
        public virtual extern int DeleteReinforcementParametersFromSelectedSurfaces();
        
        
        /// <summary>
        /// Index and UID are separate keys; get_IndexOfUID maps a UID back to a current index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(212)]
        [SpecialName()]
        public virtual extern int get_UID([In()] int Index);
        
        
        /// <summary>
        /// The _vb variants take the id array by reference, the form Visual Basic callers can pass;
        /// otherwise they take the same inputs as Add and GetAllCoordinatesOfSurfaces.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(213)]
        public virtual extern int Add_vb([In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array LineIds, [In()] int DomainId, [In()] [Out()] ref RSurfaceAttr SurfaceAttr);
        
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(214)]
        public virtual extern int GetAllCoordinatesOfSurfaces_vb([In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array ItemIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceCoordinates))] out System.Array SurfacesCoordinates);
        
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(215)]
        [SpecialName()]
        public virtual extern int get_IndexOfUID([In()] int UID);
        
        
        /// <summary>
        /// Single-value stiffness reduction; the _V153 property below takes a separate value per
        /// ESurfaceStiffnessReduction component.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(216)]
        [SpecialName()]
        public virtual extern double get_StiffnessReduction([In()] int Index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(216)]
        [SpecialName()]
        public virtual extern void set_StiffnessReduction([In()] int Index, [In()] double Value);
        
        /// <summary>
        /// SurfaceIDs is filled by the host, one id per record passed in Surfaces.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(219)]
        public virtual extern int BulkAdd([In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurface))] System.Array Surfaces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SurfaceIDs);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]
        public virtual extern int BulkGetSurfaces([In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array SurfaceIDs, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurface))] out System.Array Surfaces);

        /// <summary>
        /// SurfaceIDs and Surfaces are matched by position, so both arrays need the same length.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(221)]
        public virtual extern int BulkSetSurfaces([In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array SurfaceIDs, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurface))] System.Array Surfaces);

        /// <summary>
        /// Shares DispId 222 with its setter as one indexed property keyed by index and component.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(222)]
        [SpecialName()]
        public virtual extern double get_StiffnessReduction_V153([In()] int Index, [In()] ESurfaceStiffnessReduction Component);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(222)]
        [SpecialName()]
        public virtual extern void set_StiffnessReduction_V153([In()] int Index, [In()] ESurfaceStiffnessReduction Component, [In()] double Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(223)]
        public virtual extern int BulkGetSurfaceSupports([In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array SurfaceIDs, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array SurfaceSupportIDs);

        [DispId(0)]
        public virtual extern AxisVMSurface this[[In()] int Index] { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
