/*
 * Cross-section shapes as single-bit flags, so several can be selected in one int, e.g. cssI |
 * cssPipe = 68; cssAll is 0 and sets no bit.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("E3027068-2931-4A5D-891C-A1D473392440")]
    public enum ECrossSectionShape
    {
        cssAll = 0,
        cssCustom = 1,
        cssRectangular = 2,
        cssI = 4,
        cssDoubleI = 8,
        cssWedgedI = 16,
        cssAsymmetricI = 32,
        cssPipe = 64,
        cssRegularPolygon = 128,
        cssBox = 256,
        cssDoubleIBox = 512,
        cssU = 1024,
        cssDoubleUOpened = 2048,
        cssDoubleUClosed = 4096,
        cssL = 8192,
        cssDoubleL = 16384,
        cssDoubleLFlange = 32768,
        cssT = 65536,
        cssZ = 131072,
        cssC = 262144,
        cssS = 524288,
        cssJ = 1048576,
        cssCircle = 2097152,
        cssRectangleRounded = 4194304,
        cssRectangleHollow = 8388608,
        cssIHaunched = 16777216,
        cssTWallHaunched = 33554432,
        cssTTopHaunched = 67108864,
        cssCircleHollow = 134217728,
        cssTrapezoid = 268435456,
        css2LX = 536870912,
        /// <summary>
        /// css4L = 1073741824 is 1 &lt;&lt; 30, the top bit below the int sign bit;
        /// ECrossSectionShapeEx goes on past it with sequential values.
        /// </summary>
        css4L = 1073741824,
    }
}
