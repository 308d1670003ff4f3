/*
 * Six stiffness doubles, x, y and z followed by xx, yy and zz, marshaled in exactly this order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("D8411A79-CDBF-49BD-AAF1-42B5D311BDBA")]
	public struct RStiffnesses
	{
		
		public double x;
		
		public double y;
		
		public double z;
		
		public double xx;
		
		public double yy;
		
		public double zz;
	}
}
