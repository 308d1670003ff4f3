/*
 * Places moving loads at equal steps (0) or at custom positions (1).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("114C525A-91A8-4413-92D0-4FB999150ABE")]
	public enum EMovingLoadPositionType
	{
		lptEqualSteps,
		lptCustomPositions
	}
}
