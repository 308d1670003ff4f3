/*
 * Support forces for one surface, with the same count-and-ids header as RSurfaceForces and
 * RSurfaceStresses, then RSurfaceSupportForceValues blocks for the centre, the contour points and
 * the line midpoints.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("1F7E3828-AA9E-4B42-A795-51B5C976C91B")]
	public struct RSurfaceSupportForces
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
		/// Each block holds three doubles, so the nine blocks hold 27; the fourth point and line
		/// slots take space even when ContourPointCount is three.
		/// </summary>
		public RSurfaceSupportForceValues ssfvCenterPoint;
		
		public RSurfaceSupportForceValues ssfvContourPoint1;
		
		public RSurfaceSupportForceValues ssfvContourPoint2;
		
		public RSurfaceSupportForceValues ssfvContourPoint3;
		
		public RSurfaceSupportForceValues ssfvContourPoint4;
		
		public RSurfaceSupportForceValues ssfvContourLineMidPoint1;
		
		public RSurfaceSupportForceValues ssfvContourLineMidPoint2;
		
		public RSurfaceSupportForceValues ssfvContourLineMidPoint3;
		
		public RSurfaceSupportForceValues ssfvContourLineMidPoint4;
	}
}
