/*
 * Vertex kinds: contour point (0), line midpoint (1) and centre (2), an order that differs from
 * ESurfaceVertexIndex.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("452BBBEB-200D-4974-A08E-0953CF670830")]
	public enum ESurfaceVertexType
	{
		svtContourPoint,
		svtContourLineMidPoint,
		svtCenterPoint
	}
}
