/*
 * Declares the managed side of a COM object that reports forces: line and member forces, surface
 * forces, and nodal and line support forces. IAxisVMForces gives each member a dispatch id,
 * AxisVMForces ties that interface to its coclass, and AxisVMForcesClass is an imported COM class
 * with no managed method bodies, so each call goes through runtime interop to the COM server
 * registered under its GUID. Settings such as analysis type, load case, load combination,
 * envelope, min/max type and force component are properties on the same object. Most query methods
 * take an element id plus buffers to fill, while GetMemberForcesByLoadCaseId takes its load case,
 * step and analysis type as arguments.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Each DispId fixes the dispatch number a late-bound caller uses for that member; the class
    /// below repeats the same numbers, so a change here must be made there too.
    /// </summary>
    public interface IAxisVMForces
    {
        [DispId(201)]
        EAnalysisType AnalysisType { get; set; }
        [DispId(202)]
        int LoadCaseId { get; set; }
        [DispId(203)]
        int LoadCombinationId { get; set; }
        [DispId(204)]
        int LineForceByLoadCaseId([In] int LineId, [In] int SectionIndex, [In, Out] ref RLineForceValues LineForceValues, out double Position, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [DispId(205)]
        int LineForceByLoadCombinationId([In] int LineId, [In] int SectionIndex, [In, Out] ref RLineForceValues LineForceValues, out double Position, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [DispId(206)]
        ESurfaceForce SurfaceForceComponent { get; set; }
        [DispId(207)]
        int EnvelopeUID { get; set; }
        [DispId(208)]
        EMinMaxType MinMaxType { get; set; }
        [DispId(209)]
        int SurfaceForcesByLoadCaseId([In] int SurfaceId, [In, Out] ref RSurfaceForces SurfaceForces);
        [DispId(210)]
        int SurfaceForcesByLoadCombinationId([In] int SurfaceId, [In, Out] ref RSurfaceForces SurfaceForces);
        [DispId(211)]
        int EnvelopeSurfaceForces([In] int SurfaceId, [In, Out] ref RSurfaceForces SurfaceForces);
        [DispId(212)]
        int CriticalSurfaceForces([In] int SurfaceId, [In, Out] ref RSurfaceForces SurfaceForces);
        [DispId(230)]
        int GetMemberForcesByLoadCaseId([In] int MemberId, [In] int LoadCaseId, [In] int LoadLevelOrModeShapeOrTimeStep, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineForceValues))] out Array LineForceValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [DispId(240)]
        ENodalSupportForce NodalSupportForceComponent { get; set; }
        [DispId(241)]
        int LoadLevelOrTimeStep { get; set; }
        [DispId(242)]
        int NodalSupportForceByLoadCaseId([In] int NodalSupportId, [In, Out] ref RNodalSupportForceValues NodalSupportForceValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [DispId(243)]
        int NodalSupportForceByLoadCombinationId([In] int NodalSupportId, [In, Out] ref RNodalSupportForceValues NodalSupportForceValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [DispId(244)]
        int LineSupportForcesByLoadCaseId([In] int LineSupportId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineSupportForceValues))] out Array LineSupportForceValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Positions);
        [DispId(245)]
        int LineSupportForcesByLoadCombinationId([In] int LineSupportId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineSupportForceValues))] out Array LineSupportForceValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Positions);
    }

    /// <summary>
    /// CoClass names AxisVMForcesClass as the class that implements this interface for COM interop.
    /// </summary>
    [CoClass(typeof(AxisVMForcesClass))]
    public interface AxisVMForces : IAxisVMForces { }

    /// <summary>
    /// ComImport with this Guid makes the runtime create the object through COM using that class id
    /// rather than from managed code; ClassInterfaceType.None stops an automatic class interface
    /// being generated, so callers reach the members only through the interfaces listed.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("FC8D8048-1854-4234-BA44-48DFDE5D3097"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMForcesClass : IAxisVMForces, AxisVMForces
    {
        /// <summary>
        /// extern accessors marked InternalCall with MethodCodeType.Runtime have no IL body; the
        /// runtime supplies them and forwards each get and set to the COM object.
        /// </summary>
        [DispId(201)]
        public virtual extern EAnalysisType AnalysisType { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(202)]
        public virtual extern int LoadCaseId { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(203)]
        public virtual extern int LoadCombinationId { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Methods are virtual extern with the same runtime-supplied implementation, so the
        /// signature, the In/Out flags and the MarshalAs settings must match the COM server's
        /// definition exactly, or data will be marshalled wrongly.
        /// </summary>
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int LineForceByLoadCaseId([In] int LineId, [In] int SectionIndex, [In, Out] ref RLineForceValues LineForceValues, out double Position, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int LineForceByLoadCombinationId([In] int LineId, [In] int SectionIndex, [In, Out] ref RLineForceValues LineForceValues, out double Position, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [DispId(206)]
        public virtual extern ESurfaceForce SurfaceForceComponent { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(207)]
        public virtual extern int EnvelopeUID { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(208)]
        public virtual extern EMinMaxType MinMaxType { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// The ref RSurfaceForces parameter is declared [In, Out], so the struct is copied to the
        /// COM side and the returned values are copied back into the caller's variable.
        /// </summary>
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SurfaceForcesByLoadCaseId([In] int SurfaceId, [In, Out] ref RSurfaceForces SurfaceForces);
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SurfaceForcesByLoadCombinationId([In] int SurfaceId, [In, Out] ref RSurfaceForces SurfaceForces);
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int EnvelopeSurfaceForces([In] int SurfaceId, [In, Out] ref RSurfaceForces SurfaceForces);
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int CriticalSurfaceForces([In] int SurfaceId, [In, Out] ref RSurfaceForces SurfaceForces);
        /// <summary>
        /// Both out parameters are SAFEARRAYs created on the COM side and handed back as managed
        /// System.Array objects; SafeArrayUserDefinedSubType tells the marshaller which struct type
        /// to map each VT_RECORD element to.
        /// </summary>
        [DispId(230)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetMemberForcesByLoadCaseId([In] int MemberId, [In] int LoadCaseId, [In] int LoadLevelOrModeShapeOrTimeStep, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineForceValues))] out Array LineForceValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        /// <summary>
        /// Getting or setting this property is a separate COM call each time, like every other
        /// property here.
        /// </summary>
        [DispId(240)]
        public virtual extern ENodalSupportForce NodalSupportForceComponent { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(241)]
        public virtual extern int LoadLevelOrTimeStep { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// The nodal support queries have no Position output, only the filled struct and a BSTR
        /// combination string.
        /// </summary>
        [DispId(242)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int NodalSupportForceByLoadCaseId([In] int NodalSupportId, [In, Out] ref RNodalSupportForceValues NodalSupportForceValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [DispId(243)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int NodalSupportForceByLoadCombinationId([In] int NodalSupportId, [In, Out] ref RNodalSupportForceValues NodalSupportForceValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [DispId(244)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int LineSupportForcesByLoadCaseId([In] int LineSupportId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineSupportForceValues))] out Array LineSupportForceValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Positions);
        /// <summary>
        /// Same layout as the load-case version above: two out SAFEARRAYs, records and VT_R8
        /// positions, returned as System.Array.
        /// </summary>
        [DispId(245)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int LineSupportForcesByLoadCombinationId([In] int LineSupportId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineSupportForceValues))] out Array LineSupportForceValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Positions);
    }
}
