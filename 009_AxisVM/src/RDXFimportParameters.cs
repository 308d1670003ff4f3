/*
 * Collects DXF import options into one sequential, 8-byte-packed struct: a coordinate unit, two
 * tolerances, a scale factor, three import enums, a work plane index, an inline RPoint3d offset
 * and three ELongBoolean switches. Field order fixes the layout.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// parameters of DXF import
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("BE425A22-8581-4D9D-BF13-53D1CC5E48D0")]

    public struct RDXFimportParameters
    {
        /// <summary>
        /// unit of the coordinates
        /// </summary>
        public
    global::AxisVM.ELengthUnit CoordinateUnit;
        public
    System.Double MaxDeviation;
        public
    System.Double GeometryCheckTolerance;
        public
    System.Double CoordinateScaleFactor;
        public
    global::AxisVM.EFileImportAs ImportAs;
        public
    global::AxisVM.EFileImportMode ImportMode;
        public
    global::AxisVM.EFileImportPlane BasePlane;
        public
    System.Int32 WorkPlaneIndex;
        /// <summary>
        /// An RPoint3d stored inline, so its full size sits between WorkPlaneIndex and
        /// VisibleLayersOnly.
        /// </summary>
        public
    global::AxisVM.RPoint3d PlaceOffset;
        public
    global::AxisVM.ELongBoolean VisibleLayersOnly;
        public
    global::AxisVM.ELongBoolean ImportHatch;
        public
    global::AxisVM.ELongBoolean ActivateDXFonAllDrawings;
    }
}
