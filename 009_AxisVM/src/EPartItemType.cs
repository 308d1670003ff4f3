/*
 * Part item kinds: node is 0, line is 1, surface is 2, and domain is 3.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("D51E8B42-96A9-4133-91C8-1184CBBF94B0")]
	public enum EPartItemType
	{
		pitNode,
		pitLine,
		pitSurface,
		pitDomain
	}
}
