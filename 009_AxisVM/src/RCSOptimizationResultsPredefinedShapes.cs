/*
 * Shares its first four doubles with RCSOptimizationResultsParametric but ends with the integer
 * GroupCrossSection instead of dimension values.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	[Guid("E264C2CD-CFF1-48D9-8A61-75405E60C2A1")]
	public struct RCSOptimizationResultsPredefinedShapes
	{
		public double OptimizationEfficiency;

		public double Efficiency;

		public double M;

		public double DeltaM;

		public int GroupCrossSection;
	}
}
