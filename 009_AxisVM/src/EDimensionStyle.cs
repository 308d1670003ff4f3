/*
 * Dimension end-mark styles with explicit values 0 to 21, so a zero-initialised value is
 * dsNormalTick, not dsNothing.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("BC610999-C0B7-443F-9327-E2DD63813F14")]
    public enum EDimensionStyle
    {
        dsNormalTick = 0,
        dsBoldTick = 1,
        dsArrow = 2,
        dsTriangle = 3,
        dsTriangleStr = 4,
        dsTriangleFilled = 5,
        dsCircleStr = 6,
        dsCircleFilled = 7,
        dsPlus = 8,
        dsLevelCircleCheck = 9,
        dsLevelCircle = 10,
        dsLevelCircleExt = 11,
        dsLevelCross = 12,
        dsLevelCrossExt = 13,
        dsElevCorner = 14,
        dsElevTriangleExt = 15,
        dsElevTriangleRight = 16,
        dsElevTriangleTop = 17,
        dsElevTriangleTopRight = 18,
        /// <summary>
        /// dsNothing is 19, not 0, so having no mark must be set explicitly; dsExtLine and dsInBox
        /// follow at 20 and 21.
        /// </summary>
        dsNothing = 19,
        dsExtLine = 20,
        dsInBox = 21,
    }
}
