/*
 * Holds the same first twenty-one fields as RSurfaceForceValues in the same order, followed by
 * five more, so the two layouts cannot be swapped.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("1286E277-E264-4D89-8F6E-3EA4AC94A037")]
	public struct RSurfaceForceValues_V27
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
		
		public double sfvNxD;
		
		public double sfvNyD;
		
		public double sfvMxDp;
		
		public double sfvMxDm;
		
		public double sfvMyDp;
		
		public double sfvMyDm;
		
		/// <summary>
		/// Fields from here on exist only in this V27 layout, so each block is five doubles, 40
		/// bytes, larger than RSurfaceForceValues.
		/// </summary>
		public double sfvAvRz;
		
		public double sfvAn1;
		
		public double sfvAn2;
		
		public double sfvAm1;
		
		public double sfvAm2;
	}
}
