/*
 * Roof kinds as fixed integer codes from 0 to 5, with 0 meaning undefined.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	// Kind of roof
	[Guid("037C3C16-8CAB-4919-A510-59946D51D9B7")]
	public enum ERoofType
	{
		rtUndefined = 0,
		rtFlat = 1,
		rtMonopitch = 2,
		rtDuopitch = 3,
		rtHip = 4,
		rtBarrel = 5
	}
}
