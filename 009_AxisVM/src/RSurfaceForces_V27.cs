/*
 * Same header and block order as RSurfaceForces, except that each value block is
 * RSurfaceForceValues_V27.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("19CDC632-600A-43E2-9375-15E3DE41B808")]
	public struct RSurfaceForces_V27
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
		/// Nine blocks with five extra doubles each give 45 more doubles, 360 bytes, than
		/// RSurfaceForces, so a buffer sized for one layout does not fit the other.
		/// </summary>
		public RSurfaceForceValues_V27 sfvCenterPoint;
		
		public RSurfaceForceValues_V27 sfvContourPoint1;
		
		public RSurfaceForceValues_V27 sfvContourPoint2;
		
		public RSurfaceForceValues_V27 sfvContourPoint3;
		
		public RSurfaceForceValues_V27 sfvContourPoint4;
		
		public RSurfaceForceValues_V27 sfvContourLineMidPoint1;
		
		public RSurfaceForceValues_V27 sfvContourLineMidPoint2;
		
		public RSurfaceForceValues_V27 sfvContourLineMidPoint3;
		
		public RSurfaceForceValues_V27 sfvContourLineMidPoint4;
	}
}
