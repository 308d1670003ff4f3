/*
 * Force results for one surface: a contour point count, ids of four contour points and four
 * contour lines, then RSurfaceForceValues blocks for the centre, each contour point and each
 * contour line midpoint.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("9ABA0627-FD1B-46B2-AD13-83308D1EF424")]
	public struct RSurfaceForces
	{
		
		public int ContourPointCount;
		
		public int ContourPoint1Id;
		
		public int ContourPoint2Id;
		
		public int ContourPoint3Id;
		
		/// <summary>
		/// The fourth point and line slots always take space in the layout, whatever
		/// ContourPointCount holds.
		/// </summary>
		public int ContourPoint4Id;
		
		public int ContourLine1Id;
		
		public int ContourLine2Id;
		
		public int ContourLine3Id;
		
		public int ContourLine4Id;
		
		public RSurfaceForceValues sfvCenterPoint;
		
		public RSurfaceForceValues sfvContourPoint1;
		
		public RSurfaceForceValues sfvContourPoint2;
		
		public RSurfaceForceValues sfvContourPoint3;
		
		public RSurfaceForceValues sfvContourPoint4;
		
		public RSurfaceForceValues sfvContourLineMidPoint1;
		
		public RSurfaceForceValues sfvContourLineMidPoint2;
		
		public RSurfaceForceValues sfvContourLineMidPoint3;
		
		public RSurfaceForceValues sfvContourLineMidPoint4;
	}
}
