/*
 * Wraps a single surface as a COM coclass whose extern InternalCall members forward directly to
 * the COM object. Geometry is set through Modify or SetContourLines from arrays of line
 * identifiers. It is read back as contour points, midpoints, contour lines, a normal vector, a
 * transformation matrix and a point count. Attribute, reinforcement and stiffness-factor data are
 * read and written in Get/Set pairs. Arrays cross the boundary as SAFEARRAYs whose element type is
 * fixed by each SafeArraySubType: 32-bit integers for identifiers and points, bytes for design
 * code parameters and doubles for thicknesses.
 */
namespace AxisVM
{
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("9D1EA77E-EF99-4ED4-8D28-D96970C88C9A")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class AxisVMSurfaceClass : AxisVM.IAxisVMSurface, AxisVM.AxisVMSurface {

        #region IAxisVMSurface 構成メンバー
        /// <summary>
        /// LineIds is marshaled as a SAFEARRAY of VT_I4, so the System.Array passed is expected to
        /// hold 32-bit integers. DomainId travels by value beside it, while SurfaceAttr is
        /// marshaled in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Modify(
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds, 
            [System.Runtime.InteropServices.InAttribute()] int DomainId, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSurfaceAttr SurfaceAttr);

        /// <summary>
        /// ContourPoints is out-only: the COM side creates the SAFEARRAY and the marshaler hands it
        /// back as a System.Array of 32-bit integers.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetContourPoints([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ContourPoints);

        /// <summary>
        /// This follows the same out-array pattern as GetContourPoints, here for the midpoints.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetMidPoints([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array MidPoints);

        /// <summary>
        /// GetSurfaceAttr and SetSurfaceAttr form a pair. Both take the struct by ref with In and
        /// Out, so even the setter's struct is marshaled back and may reflect changes made by the
        /// COM side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetSurfaceAttr([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSurfaceAttr Value);

        [System.Runtime.InteropServices.DispIdAttribute(214)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetSurfaceAttr([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSurfaceAttr Value);

        /// <summary>
        /// The normal vector arrives through the RPoint3d ref argument, not through the int return
        /// value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetNormalVector([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RPoint3d Value);

        /// <summary>
        /// As with GetNormalVector, the 3x3 result is written into the caller's RMatrix3x3 through
        /// the ref argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetTrMatrix([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RMatrix3x3 Value);

        /// <summary>
        /// LineIds is passed by value and marked In only, so nothing is marshaled back into the
        /// caller's array. This is the difference from SetContourLines_vb.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetContourLines([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds);

        /// <summary>
        /// The method takes no arguments and returns only an int. It acts on the surface this
        /// object wraps.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DeleteReinforcementParameters();

        /// <summary>
        /// The reinforcement data comes back in two parts. The RReinforcementParameters struct
        /// returns through the ref argument. The design code parameters return as a byte SAFEARRAY
        /// (VT_UI1) that the COM side allocates for the out argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(220)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetReinforcementParameters(
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RReinforcementParameters ReinforcementParameters, 
            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] out System.Array DesignCodeParameters);

        /// <summary>
        /// This is the counterpart of GetReinforcementParameters and takes arguments of the same
        /// types. The byte array here is in-only and passed by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(221)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetReinforcementParameters(
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RReinforcementParameters ReinforcementParameters, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array DesignCodeParameters);

        /// <summary>
        /// This differs from Modify only in taking LineIds by ref with In and Out. The array is
        /// therefore marshaled in both directions, and an array changed by the COM side reaches the
        /// caller.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(226)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Modify_vb(
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array LineIds, 
            [System.Runtime.InteropServices.InAttribute()] int DomainId, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSurfaceAttr SurfaceAttr);

        /// <summary>
        /// This is the by-ref twin of SetContourLines, with the same in-and-out array marshaling as
        /// Modify_vb.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(227)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetContourLines_vb([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array LineIds);

        /// <summary>
        /// This is the by-ref twin of SetReinforcementParameters. DesignCodeParameters is marshaled
        /// as a byte SAFEARRAY in both directions instead of in only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(231)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetReinforcementParameters_vb(
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RReinforcementParameters ReinforcementParameters, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array DesignCodeParameters);

        /// <summary>
        /// Thicknesses comes back as an out SAFEARRAY of doubles (VT_R8). It is the only
        /// double-valued array on this class.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(232)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetVariableThickness([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] out System.Array Thicknesses);

        /// <summary>
        /// GetSurfaceStiffnessFactors and SetSurfaceStiffnessFactors form a Get/Set pair for
        /// RSurfaceStiffnessFactors. They use the same in-and-out ref struct pattern as
        /// GetSurfaceAttr and SetSurfaceAttr.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(233)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetSurfaceStiffnessFactors([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSurfaceStiffnessFactors Value);

        [System.Runtime.InteropServices.DispIdAttribute(234)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetSurfaceStiffnessFactors([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSurfaceStiffnessFactors Value);

        /// <summary>
        /// Both accessors are InternalCall, so every read or assignment of DomainId is a call into
        /// the COM object rather than a stored field.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(235)]
        public virtual extern int DomainId { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// ContourLines has only a getter. Each read calls the COM object and marshals a SAFEARRAY
        /// of 32-bit integers into a System.Array, so the setters above are the way to change the
        /// contour.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(236)]
        public virtual extern System.Array ContourLines { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] get; }
        /// <summary>
        /// PointCount is read-only: no setter is declared, and each read calls the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(237)]
        public virtual extern int PointCount { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        #endregion
    }
}
