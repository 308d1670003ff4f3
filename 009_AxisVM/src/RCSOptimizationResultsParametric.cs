/*
 * Parametric optimization result: two efficiency values, M and DeltaM, then b, h, tw, tf, b2, tf2
 * and a. All are doubles, kept in sequential order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	[Guid("D981D602-74BB-47BF-BF6C-F9FEB4826CE0")]
	public struct RCSOptimizationResultsParametric
	{
		public double OptimizationEfficiency;

		public double Efficiency;

		public double M;

		public double DeltaM;

		public double b;

		public double h;

		public double tw;

		public double tf;

		public double b2;

		public double tf2;

		public double a;
	}
}
