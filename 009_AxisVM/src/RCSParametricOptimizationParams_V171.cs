/*
 * Same as RCSParametricOptimizationParams except that tw_min, tw_max, tf_min and tf_max are
 * inserted after delta_tf. Every field from fixed_b2 onward therefore sits at a later offset, so
 * the two records are not interchangeable when marshaled.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	[Guid("15620243-258F-4428-8B5B-14CE74B8F868")]
	public struct RCSParametricOptimizationParams_V171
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

		public double tw_min;

		public double tw_max;

		public double tf_min;

		public double tf_max;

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
