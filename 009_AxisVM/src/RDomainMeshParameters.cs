/*
 * Carries domain meshing options in sequential, 8-byte-packed order: a mesh size and mesh type,
 * then three ELongBoolean flags, each followed by a double, for point, line and surface loads. A
 * geometry-type enum and an Int32 quad mesh quality close the struct.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for domain subdivision parameters
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("1CF58158-1D26-41EC-A61E-B88C153AD2FD")]

    public struct RDomainMeshParameters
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
    }
}
