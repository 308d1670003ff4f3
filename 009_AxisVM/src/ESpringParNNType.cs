/*
 * Spring behaviour: linear, nonlinear elastic or nonlinear plastic, coded 0 to 2.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("B1D2D1E3-E1C9-4833-A267-B94ACD458ED0")]
	public enum ESpringParNNType
	{
		spnntLinear,
		spnntNonLinearElastic,
		spnntNonLinearPlastic
	}
}
