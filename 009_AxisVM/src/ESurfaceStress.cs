/*
 * Nine surface stress components, from ssSxx = 0 to ssAs = 8.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("C9D27945-CBB4-42C9-B781-A26270C08B7A")]
	public enum ESurfaceStress
	{
		ssSxx = 0,
		ssSyy,
		ssSxy,
		ssSxz,
		ssSyz,
		ssSVM,
		ssS1,
		ssS2,
		ssAs
	}
}
