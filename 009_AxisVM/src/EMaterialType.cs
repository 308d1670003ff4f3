/*
 * Material kinds numbered 0 to 5, from mtOther to mtBrick.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("A3949E31-9846-4811-A459-F08187A08FA4")]
	public enum EMaterialType
	{
		mtOther,
		mtSteel,
		mtConcrete,
		mtTimber,
		mtAluminium,
		mtBrick
	}
}
