/*
 * Stress position: top (0), middle (1) or bottom (2).
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("B1A5B238-8FF6-4056-A116-7C119AEC2DE9")]
	public enum ESurfaceStressPosition
	{
		sspTop,
		sspMiddle,
		sspBottom
	}
}
