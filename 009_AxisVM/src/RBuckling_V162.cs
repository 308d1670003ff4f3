/*
 * Matches RBuckling field for field and appends OnlyPositiveEigenvalues. The shared fields
 * therefore keep their offsets, and the new flag must stay last.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("1C6E3231-458C-4592-A3D7-976C330150D5")]
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	public struct RBuckling_V162
	{
		public int LoadCase;

		public int Iterations;

		public int ModeShapes;

		public double EigenValueConvergence;

		public double EigenVectorConvergence;

		public ELongBoolean OnlyPositiveEigenvalues;
	}
}
