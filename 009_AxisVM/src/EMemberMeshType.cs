/*
 * Four member meshing criteria, numbered 0 to 3 in declaration order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("4FBEBB4B-E7CC-4382-942E-699251A28934")]
	public enum EMemberMeshType
	{
		mmtMaxDeviationFromArc,
		mmtMaxElementSize,
		mmtSegments,
		mmtAngle
	}
}
