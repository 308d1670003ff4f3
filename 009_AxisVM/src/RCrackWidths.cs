using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// The nine Int32 ids come first and total 36 bytes; with Pack = 8 the first embedded
	/// RCrackWidthValues is padded to offset 40, so changing the id count moves all result blocks.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("ECF493ED-26CA-4543-A94D-4044531BC1A8")]

    public struct RCrackWidths
    {
        /// <summary>
        /// Number of contour points which include the center point of the domain, valid values: 5 or 9
        /// </summary>
        public
    System.Int32 ContourPointCount;
        /// <summary>
        /// point id of the first contour point
        /// </summary>
        public
    System.Int32 ContourPoint1Id;
        /// <summary>
        /// point id of the second contour point
        /// </summary>
        public
    System.Int32 ContourPoint2Id;
        /// <summary>
        /// point id of the third contour point
        /// </summary>
        public
    System.Int32 ContourPoint3Id;
        /// <summary>
        /// point id of the fourth contour point
        /// </summary>
        public
    System.Int32 ContourPoint4Id;
        /// <summary>
        /// id of the first guiding line
        /// </summary>
        public
    System.Int32 ContourLine1Id;
        /// <summary>
        /// id of the second guiding line
        /// </summary>
        public
    System.Int32 ContourLine2Id;
        /// <summary>
        /// id of the third guiding line
        /// </summary>
        public
    System.Int32 ContourLine3Id;
        /// <summary>
        /// id of the fourth guiding line
        /// </summary>
        public
    System.Int32 ContourLine4Id;
        /// <summary>
        /// results at center point in lower fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvCenterPoint_Bottom;
        /// <summary>
        /// results at center point in upper fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvCenterPoint_Top;
        /// <summary>
        /// results at first point in lower fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourPoint1_Bottom;
        /// <summary>
        /// results at first point in upper fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourPoint1_Top;
        /// <summary>
        /// results at second point in lower fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourPoint2_Bottom;
        /// <summary>
        /// results at second point in upper fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourPoint2_Top;
        /// <summary>
        /// results at third point in lower fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourPoint3_Bottom;
        /// <summary>
        /// results at third point in upper fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourPoint3_Top;
        /// <summary>
        /// results at fourth point in lower fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourPoint4_Bottom;
        /// <summary>
        /// results at fourth point in upper fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourPoint4_Top;
        /// <summary>
        /// results at first midpoint in lower fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourLineMidPoint1_Bottom;
        /// <summary>
        /// results at first midpoint in upper fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourLineMidPoint1_Top;
        /// <summary>
        /// results at second midpoint in lower fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourLineMidPoint2_Bottom;
        /// <summary>
        /// results at second midpoint in upper fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourLineMidPoint2_Top;
        /// <summary>
        /// results at third midpoint in lower fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourLineMidPoint3_Bottom;
        /// <summary>
        /// results at third midpoint in upper fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourLineMidPoint3_Top;
        /// <summary>
        /// results at fourth midpoint in lower fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourLineMidPoint4_Bottom;
        /// <summary>
        /// results at fourth midpoint in upper fibres
        /// </summary>
        public
    global::AxisVM.RCrackWidthValues cwvContourLineMidPoint4_Top;
    }
}
