/*
 * A spring is defined by parameters (0) or by a function (1).
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("AAA81512-3C6D-40A5-B127-18AA0B42A46A")]
	public enum ESpringParNLDefType
	{
		spnldtByParam,
		spnldtByFunction
	}
}
