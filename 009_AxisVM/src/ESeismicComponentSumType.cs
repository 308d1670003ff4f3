/*
 * Twelve seismic component summation choices, coded 0 to 11 in declaration order, so inserting a
 * member shifts every later code.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("B30AE06C-6A51-42B3-8DA8-CA4B9205D9C5")]
	public enum ESeismicComponentSumType
	{
		scstUsual,
		scstCritical,
		scstNMyMz,
		scstMyVz,
		scstMzVy,
		scstN,
		scstNVyVz,
		scstNMyMx,
		scstNMzMx,
		scstNAbsMyMz,
		scstNMy,
		scstNMz
	}
}
