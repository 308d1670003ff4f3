/*
 * A single sentinel value, -1, that marks variable thickness.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("D2148655-4DF3-4F5E-8D48-9E2A0858293C")]
	public enum ESurfaceAttrGC
	{
		sagc_VARIABLE_THICKNESS = -1
	}
}
