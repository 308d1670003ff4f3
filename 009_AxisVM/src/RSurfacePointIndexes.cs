using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Surface((Pt1, Pt2, Pt3, Pt4) or (Pt1, Pt2, Pt3))((Pt1, Pt2, Pt3, Pt4) or (Pt1, Pt2, Pt3))
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=4)]
	[Guid("E8CAB8CA-6A27-4E6D-B2B4-AE138A49D97F")]
	public struct RSurfacePointIndexes
	{
		
		/// <summary>
		/// Number of contour points.
		/// </summary>
		public int ContourPointCount;
		
		/// <summary>
		/// Unlike the other surface records this one packs at 4 bytes; five ints give the same size
		/// either way.
		/// </summary>
		public int ContourPoint1Index;
		
		public int ContourPoint2Index;
		
		public int ContourPoint3Index;
		
		public int ContourPoint4Index;
	}
}
