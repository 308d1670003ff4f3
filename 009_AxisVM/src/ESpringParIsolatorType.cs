/*
 * Isolator kinds of rubber, slider or custom, coded 0 to 2.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("78130161-5394-4126-828D-2EA0CEA84496")]
	public enum ESpringParIsolatorType
	{
		spitRubber,
		spitSlider,
		spitCustom
	}
}
