/*
 * Stress results for one surface, with the same count-and-ids header as RSurfaceForces, followed
 * by one RSurfaceStressValuesTMB block each for the centre, the four contour points and the four
 * line midpoints.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("79F0DEB8-47DD-4DA7-9A56-06A7BD2BF157")]
	public struct RSurfaceStresses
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
		/// The nine int header fields take 36 bytes, and Pack=8 pads to 40 before this first
		/// double; the nine blocks of 27 doubles then add 243 doubles.
		/// </summary>
		public RSurfaceStressValuesTMB ssvtmbCenterPoint;
		
		public RSurfaceStressValuesTMB ssvtmbContourPoint1;
		
		public RSurfaceStressValuesTMB ssvtmbContourPoint2;
		
		public RSurfaceStressValuesTMB ssvtmbContourPoint3;
		
		public RSurfaceStressValuesTMB ssvtmbContourPoint4;
		
		public RSurfaceStressValuesTMB ssvtmbContourLineMidPoint1;
		
		public RSurfaceStressValuesTMB ssvtmbContourLineMidPoint2;
		
		public RSurfaceStressValuesTMB ssvtmbContourLineMidPoint3;
		
		public RSurfaceStressValuesTMB ssvtmbContourLineMidPoint4;
	}
}
