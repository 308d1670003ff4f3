/*
 * offsNone is 0 and eight offset positions follow at 1 to 8; there is no center-center member.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("DA5D7FC9-EF15-440E-AC74-AF563DB4A876")]
	public enum EMemberExcOffsPos
	{
		offsNone,
		offsTopLeft,
		offsTopCenter,
		offsTopRight,
		offsCenterLeft,
		offsCenterRight,
		offsBottomLeft,
		offsBottomCenter,
		offsBottomRight
	}
}
