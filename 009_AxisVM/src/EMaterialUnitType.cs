/*
 * Four material unit kinds, numbered 0 to 3 in declaration order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("514829DD-DD7B-4205-BF10-2F21F9223122")]
	public enum EMaterialUnitType
	{
		mut_Young_modulus,
		mut_Mass,
		mut_Limit_stress,
		mut_Limit_strain
	}
}
