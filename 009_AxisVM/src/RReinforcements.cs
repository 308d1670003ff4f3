/*
 * Mirrors RReinforcementCheck field by field, with RReinforcementValues records in place of check
 * values: a point count, four point ids, four line ids and nine value records.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("59A5EFC9-AF13-4200-823E-BCB223A46720")]
    public struct RReinforcements
    {
        public int ContourPointCount;
        public int ContourPoint1Id;
        public int ContourPoint2Id;
        public int ContourPoint3Id;
        public int ContourPoint4Id;
        public int ContourLine1Id;
        public int ContourLine2Id;
        public int ContourLine3Id;
        public int ContourLine4Id;
        /// <summary>
        /// The nine records run centre point, contour points one to four, then line midpoints one
        /// to four, so rvContourLineMidPoint1 is the sixth.
        /// </summary>
        public RReinforcementValues rvCenterPoint;
        public RReinforcementValues rvContourPoint1;
        public RReinforcementValues rvContourPoint2;
        public RReinforcementValues rvContourPoint3;
        public RReinforcementValues rvContourPoint4;
        public RReinforcementValues rvContourLineMidPoint1;
        public RReinforcementValues rvContourLineMidPoint2;
        public RReinforcementValues rvContourLineMidPoint3;
        public RReinforcementValues rvContourLineMidPoint4;
    }
}
