/*
 * Six member Exc types, from mexcNone at 0 to mexcRefLine at 5.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("7229D08E-EE6F-43D8-823C-3474DA32D391")]
	public enum EMemberExcType
	{
		mexcNone,
		mexcDomainRib,
		mexcLocal,
		mexcRelOffs,
		mexcGroup,
		mexcRefLine
	}
}
