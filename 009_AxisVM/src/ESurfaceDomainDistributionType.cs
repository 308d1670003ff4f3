/*
 * Distribution on the surface itself (0) or projected (1).
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("8E72B32A-018A-434B-83B6-311FABAA1816")]
	public enum ESurfaceDomainDistributionType
	{
		sddtSurface,
		sddtProjected
	}
}
