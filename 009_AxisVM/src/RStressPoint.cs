/*
 * A stress point held as a y, z pair of doubles.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("A1F74536-08A2-420A-9BDF-EB050AE3F873")]
	public struct RStressPoint
	{
		
		public double y;
		
		public double z;
	}
}
