/*
 * Repeats RDomainMeshParameters field for field through QuadMeshQuality, then appends four
 * ELongBoolean flags. Because layout is sequential, the shared leading fields have the same
 * offsets in both structs, so new fields belong only after KeepGuideLinesAfterFailure.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for domain subdivision parameters – version 17.1
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("87067939-C977-48EB-9FB0-750B007EDCB4")]

    public struct RDomainMeshParameters_V171
    {
        public
    System.Double MeshSize;
        public
    global::AxisVM.EMeshType MeshType;
        public
    global::AxisVM.ELongBoolean IsFitToPointLoad;
        public
    System.Double FitToPointLoadValue;
        public
    global::AxisVM.ELongBoolean IsFitToLineLoad;
        public
    System.Double FitToLineLoadValue;
        public
    global::AxisVM.ELongBoolean IsFitToSurfaceLoad;
        public
    System.Double FitToSurfaceLoadValue;
        public
    global::AxisVM.EMeshGeometryType MeshGeometryType;
        public
    System.Int32 QuadMeshQuality;
        /// <summary>
        /// This flag and the three after it are the only fields that RDomainMeshParameters lacks.
        /// </summary>
        public
    global::AxisVM.ELongBoolean FitToColumnhead;
        public
    global::AxisVM.ELongBoolean MeshOnlyUnmeshed;
        public
    global::AxisVM.ELongBoolean GenDomainIntersection;
        public
    global::AxisVM.ELongBoolean KeepGuideLinesAfterFailure;
    }
}
