/*
 * Manages a collection of surface supports through a COM coclass whose extern InternalCall members
 * forward to the COM object, and declares an event source interface. Supports are added for a
 * surface given by SurfaceId, either as an elastic foundation or as a Pasternak foundation that
 * also takes a shear stiffness. Existing supports are addressed by Index for their selection state
 * and for deletion. SelectAll, the Selected accessors, GetSelectedItemIds and DeleteSelected all
 * work on selection state kept on the COM side. The result of the later calls therefore depends on
 * the earlier ones.
 */
namespace AxisVM
{
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("EF5D1277-62B1-40B4-A23D-16E9C4480BF8")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMSurfaceSupportsEvents\0\0")]
    public class AxisVMSurfaceSupportsClass : AxisVM.IAxisVMSurfaceSupports, AxisVM.AxisVMSurfaceSupports, AxisVM.IAxisVMSurfaceSupportsEvents_Event {

        #region IAxisVMSurfaceSupports 構成メンバー
        /// <summary>
        /// Selected uses ELongBoolean rather than bool. Its getter and setter share dispatch
        /// identifier 203 as the two halves of one indexed property.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern AxisVM.ELongBoolean get_Selected([System.Runtime.InteropServices.InAttribute()] int Index);

        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Selected(
            [System.Runtime.InteropServices.InAttribute()] int Index, 
            [System.Runtime.InteropServices.InAttribute()] AxisVM.ELongBoolean Value);

        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Delete([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// DeleteSelected takes no index and returns only an int. It acts on whatever selection
        /// state the COM side holds when it is called.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DeleteSelected();

        /// <summary>
        /// The three XYZ structs are passed by ref with In and Out. They are the same types that a
        /// single support's GetStiffnessesXYZ, GetNonLinearityXYZ and GetResistancesXYZ fill.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddSurfaceElasticFoundation(
            [System.Runtime.InteropServices.InAttribute()] int SurfaceId, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStiffnessesXYZ StiffnessesXYZ, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RNonLinearityXYZ NonLinearityXYZ, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RResistancesXYZ ResistancesXYZ);

        /// <summary>
        /// Select is an ELongBoolean applied to every support in the collection at once, where the
        /// Selected setter changes one Index.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SelectAll([System.Runtime.InteropServices.InAttribute()] AxisVM.ELongBoolean Select);

        /// <summary>
        /// ItemIds is out-only: it is a SAFEARRAY of 32-bit integers created by the COM side and
        /// returned as a System.Array.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetSelectedItemIds([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIds);

        /// <summary>
        /// The arguments follow the same order as AddSurfaceElasticFoundation, with ShearStiffness
        /// inserted as a by-value double after the stiffness struct. It is the third argument, so
        /// positional callers must shift the remaining structs by one.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddSurfacePasternakFoundation(
            [System.Runtime.InteropServices.InAttribute()] int SurfaceId, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStiffnessesXYZ StiffnessesXYZ, 
            [System.Runtime.InteropServices.InAttribute()] double ShearStiffness, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RNonLinearityXYZ NonLinearityXYZ, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RResistancesXYZ ResistancesXYZ);

        /// <summary>
        /// SurfaceSupportIDs goes in by value as a SAFEARRAY of 32-bit integers. SurfaceIDs comes
        /// back as an out SAFEARRAY of the same element type that the COM side allocates.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int BulkGetSurfaces(
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array SurfaceSupportIDs, 
            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array SurfaceIDs);
        #endregion
    }
}
