/*
 * Two ductility classes: sdc_DCM is 0 and sdc_DCH is 1.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	// Seismic ductility class enumerations
	[Guid("91112AC6-B379-4D99-87EA-58E4DE3B3CB6")]
	public enum ESeismicDuctilityClass
	{
		sdc_DCM,
		sdc_DCH
	}
}
