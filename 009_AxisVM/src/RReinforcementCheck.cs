/*
 * Holds a contour point count, four point ids, four line ids and nine RReinforcementCheckValues
 * records: one for the centre point, four for contour points and four for line midpoints.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("393D0074-617A-41D1-A98F-A593AADBA806")]
    public struct RReinforcementCheck
    {
        /// <summary>
        /// The four point slots and four line slots always exist in the layout, whatever number
        /// this field carries.
        /// </summary>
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
        /// RReinforcements uses this same id layout, with RReinforcementValues records in place of
        /// these.
        /// </summary>
        public RReinforcementCheckValues rcvCenterPoint;
        public RReinforcementCheckValues rcvContourPoint1;
        public RReinforcementCheckValues rcvContourPoint2;
        public RReinforcementCheckValues rcvContourPoint3;
        public RReinforcementCheckValues rcvContourPoint4;
        public RReinforcementCheckValues rcvContourLineMidPoint1;
        public RReinforcementCheckValues rcvContourLineMidPoint2;
        public RReinforcementCheckValues rcvContourLineMidPoint3;
        public RReinforcementCheckValues rcvContourLineMidPoint4;
    }
}
