/*
 * Common optimization settings: an objective, min and max bounds on h and b, MaximumEfficiency, a
 * Custom flag and two integer counts. Both parametric optimization records embed this record
 * inline as their first field.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("2542B9B5-885A-4CA5-8946-923C0C6130D4")]
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	public struct RCSOptimizationParamsGeneral
	{
		public ECrossSectionObjectiveOfOptimization ObjectiveOfOptimization;

		public double Constraint_h_min;

		public double Constraint_h_max;

		public double Constraint_b_min;

		public double Constraint_b_max;

		public double MaximumEfficiency;

		public ELongBoolean Custom;

		public int NumberOfIterations;

		public int Beams;
	}
}
