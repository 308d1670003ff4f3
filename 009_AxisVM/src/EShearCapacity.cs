/*
 * Shear capacity result components, coded 0 to 4, starting with scVRdc.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("96A26CDD-D8CC-4365-BA4C-7878B561438F")]
	public enum EShearCapacity
	{
		scVRdc,
		scVEdMinusVRdc,
		scVRdmax,
		scVEdDivVRdmax,
		scaVEd
	}
}
