/*
 * Integrated resultant choice of N, Q or M, as codes 0 to 2.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("2A31678C-0ECB-4122-9608-FAF76EAC6EDE")]
	public enum ESectionSegmentChainIntegratedResultant
	{
		sscir_N,
		sscir_Q,
		sscir_M
	}
}
