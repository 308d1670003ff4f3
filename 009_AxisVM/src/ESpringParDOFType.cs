/*
 * Degree-of-freedom groups for spring parameters, with spdoftAll last at 3.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("BA3417C4-A7F9-49ED-95C4-46A394DF0AC1")]
	public enum ESpringParDOFType
	{
		spdoftTranslation,
		spdoftRotation,
		spdoftWarping,
		spdoftAll
	}
}
