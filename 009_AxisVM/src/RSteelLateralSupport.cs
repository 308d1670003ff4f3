/*
 * Same six-double shape as RSteelLTBSupport, but the first field is Pos rather than AbsPos; field
 * order is fixed by Sequential layout.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("B249B641-E87C-4DC0-9D39-C3BAAF077B4A")]
	public struct RSteelLateralSupport
	{
		
		public double Pos;
		
		public double Ecc;
		
		public double Ry;
		
		public double Rxx;
		
		public double Rzz;
		
		public double Rw;
	}
}
