/*
 * Shear field eccentricity positions; sfetCustom, code 3, is the last option.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("5DB7AFE2-B8C5-4B17-AE4E-8B2B36485C04")]
	public enum EShearFieldEccentricityType
	{
		// 0
		sfetTop,
		// 1
		sfetCenter,
		// 2
		sfetBottom,
		// 3
		sfetCustom
	}
}
