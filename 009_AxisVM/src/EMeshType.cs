/*
 * Chooses an adaptive (0) or a uniform (1) mesh.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("C706907F-C427-434B-AB1D-130FADFC3B59")]
	public enum EMeshType
	{
		mtAdaptive,
		mtUniform
	}
}
