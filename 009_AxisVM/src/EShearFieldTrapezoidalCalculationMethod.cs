/*
 * Three calculation methods for trapezoidal shear fields, coded 0 to 2.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("D55D8FBA-0A9A-4E75-89F9-2ED8A5845B5B")]
	public enum EShearFieldTrapezoidalCalculationMethod
	{
		// 0
		sftcmEurocode,
		// 1
		sftcmSchardtStrehl,
		// 2
		sftcmImprovedSchardtStrehl
	}
}
