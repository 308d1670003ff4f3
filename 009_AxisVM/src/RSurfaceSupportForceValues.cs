/*
 * Three support force components, Rx, Ry and Rz, for one point, stored as doubles.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("E2359A7F-33FB-4476-9F6E-9E08E8D69094")]
	public struct RSurfaceSupportForceValues
	{
		
		public double Rx;
		
		public double Ry;
		
		public double Rz;
	}
}
