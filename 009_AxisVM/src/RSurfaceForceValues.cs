/*
 * Twenty-one doubles, each prefixed sfv, for one surface point; RSurfaceForces embeds nine copies
 * of this struct, so adding or reordering a field here shifts every later offset there.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("CAB30910-3AA0-450F-B6F6-9C023B32F7EB")]
	public struct RSurfaceForceValues
	{
		
		public double sfvNx;
		
		public double sfvNy;
		
		public double sfvNxy;
		
		public double sfvMx;
		
		public double sfvMy;
		
		public double sfvMxy;
		
		public double sfvVxz;
		
		public double sfvVyz;
		
		public double sfvVSz;
		
		public double sfvN1;
		
		public double sfvN2;
		
		public double sfvAn;
		
		public double sfvM1;
		
		public double sfvM2;
		
		public double sfvAm;
		
		/// <summary>
		/// From here on come the D-suffixed values; Mx and My each have separate p and m variants.
		/// </summary>
		public double sfvNxD;
		
		public double sfvNyD;
		
		public double sfvMxDp;
		
		public double sfvMxDm;
		
		public double sfvMyDp;
		
		public double sfvMyDm;
	}
}
