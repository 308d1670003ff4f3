/*
 * Load position on a steel member: actual, top, centre of gravity, bottom or custom.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("0DA5FE54-AB32-40E7-AB6F-107AC98030D7")]
	public enum ESteelLoadPosition
	{
		slp_Actual,
		slp_Top,
		slp_CenterOfGravity,
		slp_Bottom,
		slp_Custom
	}
}
