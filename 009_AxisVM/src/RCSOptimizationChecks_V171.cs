/*
 * Five check flags in sequential layout, packed at 4 bytes where every other record here uses 8.
 * The pack size is part of the layout and must not change.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	[Guid("4D060160-79BA-4095-A616-8347CE1291FB")]
	public struct RCSOptimizationChecks_V171
	{
		public ELongBoolean Strength;

		public ELongBoolean FlexuralBuckling;

		public ELongBoolean LateralTorsionalBuckling;

		public ELongBoolean WebBuckling;

		public ELongBoolean SLS;
	}
}
