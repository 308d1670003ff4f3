/*
 * A FixedDiam flag, Diam, a step measure source and DeltaR, in sequential 8-byte-packed order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	[Guid("1CB7003D-7938-4824-9FF3-3D74D2C1BE94")]
	public struct RCircularFootingSpec
	{
		public ELongBoolean FixedDiam;

		public double Diam;

		public EPadFootingStepMeasureSource StepMeasureSource;

		public double DeltaR;
	}
}
