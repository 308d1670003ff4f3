/*
 * The fixed end of a cantilever member is either its start node or its end node.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("A41338EB-FFA6-49C5-B2B4-3246E5C99697")]
	public enum ESteelCantileverFixedEnd
	{
		// 0
		scfeStartNode,
		// 1
		scfeEndNode
	}
}
