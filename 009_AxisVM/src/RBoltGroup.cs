/*
 * Record of four double dimensions followed by two integer counts, laid out sequentially for COM
 * marshaling.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("05DFB0ED-4EFF-441B-9F11-B1250F95CD13")]
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	public struct RBoltGroup
	{
		public double E1;

		public double E2;

		public double P1;

		public double P2;

		public int BoltsNumber;

		public int RowsNumber;
	}
}
