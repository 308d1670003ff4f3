/*
 * Pad footing placement: rectangular at a node, circular at a node, or linear.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("11E84B65-2877-467A-AF68-1EAA248422C5")]
	public enum EPadFootingType2
	{
		pft_NodeRectangular,
		pft_NodeCircular,
		pft_Linear
	}
}
