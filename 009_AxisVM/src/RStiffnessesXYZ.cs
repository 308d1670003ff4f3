/*
 * Three stiffness doubles x, y, z, named like the first three fields of RStiffnesses.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("33CBECCF-6E02-479A-945C-E7B9425083C7")]
	public struct RStiffnessesXYZ
	{
		
		public double x;
		
		public double y;
		
		public double z;
	}
}
