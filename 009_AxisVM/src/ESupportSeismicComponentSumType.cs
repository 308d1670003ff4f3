/*
 * Seismic component summation for supports: critical (0) or sscstFxyzWithLinkedMyz (1).
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("E64356F4-4E1E-46A2-8CAF-24EFF940B87D")]
	public enum ESupportSeismicComponentSumType
	{
		sscstCritical,
		sscstFxyzWithLinkedMyz
	}
}
