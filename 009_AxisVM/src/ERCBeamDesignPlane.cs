/*
 * Chooses the design plane: QzMy (0) or QyMz (1).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("DCDC7C53-B097-408A-AC3C-C4AE8DE7DFC7")]
	public enum ERCBeamDesignPlane
	{
		rcbdpQzMy,
		rcbdpQyMz
	}
}
