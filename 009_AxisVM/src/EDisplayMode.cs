/*
 * Result display modes with explicit values 0 to 11; dmNone is 6, so a zero-initialised value
 * means dmDiagram, not dmNone.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("5E1B8965-C4C2-4CE3-880B-807B355BACB8")]
    public enum EDisplayMode
    {
        dmDiagram = 0,
        dmDiagramAvgVals = 1,
        dmSectionLine = 2,
        dmIsolines = 3,
        dmIsosurfaces2D = 4,
        dmIsosurfaces3D = 5,
        dmNone = 6,
        dmDiagramFilled = 7,
        dmSectionFilled = 8,
        dmIsosurfacesAvgVals = 9,
        dmSolidModel = 10,
        dmConcreteDesign = 11,
    }
}
