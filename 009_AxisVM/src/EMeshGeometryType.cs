/*
 * Mesh element shapes: triangle is 0, quad is 1, and mixed quad and triangle is 2.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("2BFDFECE-0FC8-47BD-9319-87B0BF025C71")]
	public enum EMeshGeometryType
	{
		mgtTriangle,
		mgtQuad,
		mgtMixedQuadTriangle
	}
}
