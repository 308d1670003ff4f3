/*
 * Three integer counts followed by two double convergence limits. With Pack = 8, the three ints
 * take 12 bytes and the first double starts at offset 16.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("3D60F9B1-9CDA-4CCF-8EC5-619ABDD379FF")]
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	public struct RBuckling
	{
		public int LoadCase;

		public int Iterations;

		public int ModeShapes;

		public double EigenValueConvergence;

		public double EigenVectorConvergence;
	}
}
