/*
 * Parametric optimization input that starts with the embedded general settings. h, b, tw and tf
 * each get a fixed flag and a delta, while b2, tf2 and a each get a fixed flag, min, max and
 * delta. Field order defines the marshaled layout.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	[Guid("90913129-99B3-46B4-9050-DFA65488B501")]
	public struct RCSParametricOptimizationParams
	{
		public RCSOptimizationParamsGeneral General;

		public ELongBoolean fixed_h;

		public double delta_h;

		public ELongBoolean fixed_b;

		public double delta_b;

		public ELongBoolean fixed_tw;

		public double delta_tw;

		public ELongBoolean fixed_tf;

		public double delta_tf;

		public ELongBoolean fixed_b2;

		public double b2_min;

		public double b2_max;

		public double delta_b2;

		public ELongBoolean fixed_tf2;

		public double tf2_min;

		public double tf2_max;

		public double delta_tf2;

		public ELongBoolean fixed_a;

		public double a_min;

		public double a_max;

		public double delta_a;
	}
}
