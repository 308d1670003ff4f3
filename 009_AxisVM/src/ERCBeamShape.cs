/*
 * Beam section shape: rectangle is 0, downstand is 1, and upstand is 2.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("70D2C303-94C8-489B-8A95-B0E07E2356A7")]
	public enum ERCBeamShape
	{
		rcbsRectangle,
		rcbsDownStand,
		rcbsUpStand
	}
}
