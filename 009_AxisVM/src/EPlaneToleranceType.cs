/*
 * Plane tolerance given as relative per-thousand (0) or absolute (1).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("CB3C517E-B223-4F38-9A42-42E360C17D0D")]
	public enum EPlaneToleranceType
	{
		ptRelativePerThousand,
		ptAbsolute
	}
}
