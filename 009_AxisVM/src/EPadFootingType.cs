/*
 * Pad footing shapes: plate is 0, stepped is 1, and sloped is 2.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("48F91620-D6DC-41AB-B22E-D1A3F8892F9A")]
	public enum EPadFootingType
	{
		pftPlate,
		pftStepped,
		pftSloped
	}
}
