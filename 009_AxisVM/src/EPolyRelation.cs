/*
 * Numbering starts at 1, so the eight polygon relations run from 1 to 8 and 0 has no name.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("A3B04855-B92F-4417-A729-6933D9FD5764")]
	public enum EPolyRelation
	{
		prelIsolated = 1,
		prelAdjacentOutside,
		prelAdjacent1Inside,
		prelAdjacent2Inside,
		prelCoincident,
		prel1in2,
		prel2in1,
		prelIntersecting
	}
}
