/*
 * Numbering starts at 1: mlxo_ij is 1, mlxo_ji is 2, and 0 has no name.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("E111E4CC-A3A3-4799-A58D-74594E91E420")]
	public enum EMemberLocXOrientation
	{
		mlxo_ij = 1,
		mlxo_ji
	}
}
