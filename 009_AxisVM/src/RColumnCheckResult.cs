/*
 * Result at the relative position xRelPos, with a Passed flag and two Eff_Const values. Then come
 * My and Mz values, each with one _c entry and four e2y/e2z entries carrying a _P or _N suffix.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("8684E513-E420-4E41-A358-0B583F52D412")]
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	public struct RColumnCheckResult
	{
		public double xRelPos;

		public ELongBoolean Passed;

		public double Eff_Const_N;

		public double Eff_Const_e;

		public double My_c;

		public double My_e2y_P;

		public double My_e2y_N;

		public double My_e2z_P;

		public double My_e2z_N;

		public double Mz_c;

		public double Mz_e2y_P;

		public double Mz_e2y_N;

		public double Mz_e2z_P;

		public double Mz_e2z_N;
	}
}
