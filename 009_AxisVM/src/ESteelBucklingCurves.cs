/*
 * Buckling curve choice: sbc_Auto (0), or a fixed curve from a0 to d.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("E31E9A19-B873-4589-B2BB-D6AE4D7BF160")]
	public enum ESteelBucklingCurves
	{
		sbc_Auto,
		sbc_a0,
		sbc_a,
		sbc_b,
		sbc_c,
		sbc_d
	}
}
