/*
 * Seven Mcr method choices, implicitly numbered from 0 (mcrmAuto) to 6 (mcrmUser).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("9C03398D-486F-485D-918F-BEADDC5EB1D9")]
	public enum EMcrMethod
	{
		mcrmAuto,
		mcrmC1Lopez,
		mcrmC1C2C3User,
		mcrmDutch,
		mcrmDutchUser,
		mcrmAutoLS,
		mcrmUser
	}
}
