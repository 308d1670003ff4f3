/*
 * Spring parameter kinds of nodal, isolator, constraint and line, coded 0 to 3.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("D75197C6-E359-4F39-B6B8-2D2A096D43E8")]
	public enum ESpringParType
	{
		sptNodal,
		sptIsolator,
		sptConstraint,
		sptLine
	}
}
