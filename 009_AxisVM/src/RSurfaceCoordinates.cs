using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Surface((Pt1, Pt2, Pt3, Pt4) or (Pt1, Pt2, Pt3))((Pt1, Pt2, Pt3, Pt4) or (Pt1, Pt2, Pt3))
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("9B3C46C4-41F8-43E5-9E1F-EBEE377556DC")]
	public struct RSurfaceCoordinates
	{
		
		/// <summary>
		/// Number of contour points.
		/// </summary>
		public int ContourPointCount;
		
		/// <summary>
		/// Point and line ids come in slots 1 to 4; the fourth slots only apply when
		/// ContourPointCount is 4.
		/// </summary>
		public int ContourPoint1Id;
		
		public int ContourPoint2Id;
		
		public int ContourPoint3Id;
		
		public int ContourPoint4Id;
		
		public int ContourLine1Id;
		
		public int ContourLine2Id;
		
		public int ContourLine3Id;
		
		public int ContourLine4Id;
		
		/// <summary>
		/// Coordinates follow ids in the same 1 to 4 order, so slot k of each group refers to the
		/// same contour position.
		/// </summary>
		public RPoint3d pContourPoint1;
		
		public RPoint3d pContourPoint2;
		
		public RPoint3d pContourPoint3;
		
		public RPoint3d pContourPoint4;
		
		public RPoint3d pContourLineMidPoint1;
		
		public RPoint3d pContourLineMidPoint2;
		
		public RPoint3d pContourLineMidPoint3;
		
		public RPoint3d pContourLineMidPoint4;
	}
}
