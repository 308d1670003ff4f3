/*
 * Measures pad footing steps from the interior (0) or from the edge (1).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("ED5E3C2D-61EA-45E6-91B3-BF561F7ADDFB")]
	public enum EPadFootingStepMeasureSource
	{
		pfsms_Interior,
		pfsms_Edge
	}
}
