/*
 * Arc data held as a Center point, a NormalVector and the double Alfa, laid out sequentially.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("F126EE23-F69B-4198-8134-315FDB55C2A3")]
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	public struct RCircleArcGeomData
	{
		public RPoint3d Center;

		public RPoint3d NormalVector;

		public double Alfa;
	}
}
