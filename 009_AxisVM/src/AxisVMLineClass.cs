/*
 * Wraps a structural line element as a COM object whose extern members the runtime forwards to the
 * application. A line joins StartNode and EndNode. DefineAsBeam and DefineAsRib set it up from a
 * material index, start and end cross-section indices and two eccentricity points, and GetBeamData
 * and GetRibData read those settings back through out parameters. Releases, local direction and
 * deletion of the element are handled through the same object.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Late-bound callers find members by DispId, not by declaration order; here 214 to 217 are
    /// declared after 220 and 221. Changing any id would send late-bound calls to a different
    /// member.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("9E957B17-CBB3-4A75-AE6C-042B57E4FC9A"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMLineClass : IAxisVMLine, AxisVMLine
    {
        [DispId(201)]
        public virtual extern int StartNode { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(202)]
        public virtual extern int EndNode { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(203)]
        public virtual extern double Length { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(204)]
        public virtual extern double Weight { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// The two line indices are reported through out parameters, alongside the integer result.
        /// </summary>
        [DispId(205), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SplitByNode([In] int NodeIndex, out int LineIndex1, out int LineIndex2);
        /// <summary>
        /// Both eccentricities are passed by reference and marshalled both ways, so they must be
        /// assigned before the call. DefineAsBeam takes the same argument list.
        /// </summary>
        [DispId(206), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int DefineAsRib([In] int MaterialIndex, [In] int StartCrossSectionIndex, [In] int EndCrossSectionIndex, [In, Out] ref RPoint3d StartEccentricity, [In, Out] ref RPoint3d EndEccentricity);
        [DispId(207)]
        public virtual extern ELineType LineType { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// GetBeamData and GetRibData share one out-parameter layout. GetTrussData instead reports
        /// a single cross-section index together with a nonlinearity setting and a resistance
        /// value.
        /// </summary>
        [DispId(208), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetBeamData(out int MaterialIndex, out int StartCrossSectionIndex, out int EndCrossSectionIndex, out RPoint3d StartEccentricity, out RPoint3d EndEccentricity);
        [DispId(209), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetRibData(out int MaterialIndex, out int StartCrossSectionIndex, out int EndCrossSectionIndex, out RPoint3d StartEccentricity, out RPoint3d EndEccentricity);
        [DispId(210), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetTrussData(out int MaterialIndex, out int CrossSectionIndex, out ELineNonLinearity NonLinearity, out double Resistance);
        [DispId(211), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int DeleteLineElement();
        [DispId(212), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int DefineAsBeam([In] int MaterialIndex, [In] int StartCrossSectionIndex, [In] int EndCrossSectionIndex, [In, Out] ref RPoint3d StartEccentricity, [In, Out] ref RPoint3d EndEccentricity);
        [DispId(213)]
        public virtual extern int MemberID { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(220)]
        public virtual extern ELineGeomType GeomType { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// Unlike the other read accessors, this count depends on the EAnalysisType passed in.
        /// </summary>
        [DispId(221), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_SectionCount([In] EAnalysisType AnalysisType);
        [DispId(214), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetStartReleases([In, Out] ref RReleases Releases);
        [DispId(215), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetEndReleases([In, Out] ref RReleases Releases);
        /// <summary>
        /// Reference is read-write, and its getter and setter share DispId 216.
        /// </summary>
        [DispId(216)]
        public virtual extern int Reference { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(217), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int ChangeLocalDirection();
        /// <summary>
        /// IsBeam, IsColumn and IsOtherType each return a COM long boolean, so test them against
        /// ELongBoolean values rather than treating them as a .NET bool.
        /// </summary>
        [DispId(222)]
        public virtual extern ELongBoolean IsBeam { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(223)]
        public virtual extern ELongBoolean IsColumn { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(224)]
        public virtual extern ELongBoolean IsOtherType { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(225)]
        public virtual extern double Volume { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
    }
}
