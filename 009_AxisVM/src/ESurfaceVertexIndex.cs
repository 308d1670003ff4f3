/*
 * Vertex positions on a surface: the centre is 0, contour points are 1 to 4, and contour line
 * midpoints are 5 to 8.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("FE6AB0D1-7575-4FEA-8D16-D5F11CD342E2")]
	public enum ESurfaceVertexIndex
	{
		sviCenterPoint,
		sviContourPoint1,
		sviContourPoint2,
		sviContourPoint3,
		sviContourPoint4,
		sviContourLineMidPoint1,
		sviContourLineMidPoint2,
		sviContourLineMidPoint3,
		sviContourLineMidPoint4
	}
}
