/*
 * Element kinds for smart workplanes: member, surface and domain, coded 0 to 2.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("D2A366BE-E3A9-4573-BC5B-44B9FC4BEDC5")]
	public enum ESmartWorkplaneElementType
	{
		swetMember,
		swetSurface,
		swetDomain
	}
}
