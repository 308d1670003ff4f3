/*
 * Has the same layout as RCircularFootingSpec, except that the leading flag is Calculated instead
 * of FixedDiam.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("235DBEEC-0519-47D3-B44C-1D7A119C028D")]
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	public struct RCircularFootingCalced
	{
		public ELongBoolean Calculated;

		public double Diam;

		public EPadFootingStepMeasureSource StepMeasureSource;

		public double DeltaR;
	}
}
