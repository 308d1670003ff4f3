/*
 * Declares a COM-imported coclass that exposes one structural member on the automation server.
 * Every property declared here has only a getter. Each member is an extern InternalCall stub that
 * the runtime dispatches to the COM object by DispId. The server returns data through getters,
 * through out parameters such as the line ID array and the per-type beam, rib and truss data, and
 * through structs passed by ref with In and Out.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None means callers reach these members through IAxisVMMember or
    /// AxisVMMember.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("4EA1CD61-3FD5-48A1-9BE8-FCF3315C2AB8"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMMemberClass : IAxisVMMember, AxisVMMember
    {
        [DispId(201)]
        public virtual extern double Weight { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(202)]
        public virtual extern double Length { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// The server creates the LineIds array and hands it back as a SAFEARRAY of 32-bit
        /// integers.
        /// </summary>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetLines([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LineIds);
        /// <summary>
        /// The server writes all five out values, including two RPoint3d structs for the start and
        /// end eccentricity.
        /// </summary>
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetBeamData(out int MaterialIndex, out int StartCrossSectionId, out int EndCrossSectionId, out RPoint3d StartEccentricity, out RPoint3d EndEccentricity);
        [DispId(250)]
        public virtual extern ELineType MemberType { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(251)]
        public virtual extern int StoreyId { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// These return ELongBoolean, not bool, so callers compare the result with the enum's
        /// members.
        /// </summary>
        [DispId(252)]
        public virtual extern ELongBoolean IsBeam { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(253)]
        public virtual extern ELongBoolean IsColumn { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(254)]
        public virtual extern ELongBoolean IsOtherType { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(255)]
        public virtual extern string Name { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(256)]
        public virtual extern int UID { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// Same out parameters as GetBeamData, dispatched under its own DispId.
        /// </summary>
        [DispId(257)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetRibData(out int MaterialIndex, out int StartCrossSectionId, out int EndCrossSectionId, out RPoint3d StartEccentricity, out RPoint3d EndEccentricity);
        /// <summary>
        /// Unlike the beam and rib forms, this returns a single CrossSectionId.
        /// </summary>
        [DispId(258)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetTrussData(out int MaterialIndex, out int CrossSectionId, out ELineNonLinearity NonLinearity, out double Resistance);
        [DispId(259)]
        public virtual extern int StartNode { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(260)]
        public virtual extern int EndNode { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// Because the struct is passed by ref, C# requires the caller's RReleases variable to be
        /// definitely assigned before the call. The server may overwrite it.
        /// </summary>
        [DispId(281)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetStartReleases([In, Out] ref RReleases Value);
        [DispId(282)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetEndReleases([In, Out] ref RReleases Value);
        [DispId(283)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetTrMatrix([In, Out] ref RMatrix3x3 Value);
        /// <summary>
        /// This lacks SpecialName, unlike get_UID in the materials collection, so C# treats it as
        /// an ordinary method despite its get_ prefix.
        /// </summary>
        [DispId(284)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_SectionsCount([In] EAnalysisType AnalysisType);
    }
}
