/*
 * Record of eight double components laid out sequentially with 8-byte packing. Field order must
 * match the native record exactly.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("F1DD724D-1BDD-4038-8D9F-6F7117F03030")]
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	public struct RAccelerationValues
	{
		public double avX;

		public double avY;

		public double avZ;

		public double avXX;

		public double avYY;

		public double avZZ;

		public double avR;

		public double avRR;
	}
}
