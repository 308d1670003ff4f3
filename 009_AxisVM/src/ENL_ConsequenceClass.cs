/*
 * nlcc_Invalid takes 0, so each CC member's value equals its class number, from 1 to 3.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("9AC8010D-4FFD-4BFC-8EAD-BAB5C57CA4CF")]
	public enum ENL_ConsequenceClass
	{
		nlcc_Invalid,
		nlcc_CC1,
		nlcc_CC2,
		nlcc_CC3
	}
}
