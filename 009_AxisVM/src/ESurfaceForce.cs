/*
 * Twenty-six surface force components in a fixed order from sfNx = 0; for example, sfMx is 3 and
 * sfAm2 is 25.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("E5505E6F-DFBD-4371-8C60-E45E7A357324")]
	public enum ESurfaceForce
	{
		sfNx = 0,
		sfNy,
		sfNxy,
		sfMx,
		sfMy,
		sfMxy,
		sfVxz,
		sfVyz,
		sfvSz,
		sfN1,
		sfN2,
		sfAn,
		sfM1,
		sfM2,
		sfAm,
		sfNxD,
		sfNyD,
		sfMxDp,
		sfMxDm,
		sfMyDp,
		sfMyDm,
		sfAvRz,
		sfAn1,
		sfAn2,
		sfAm1,
		sfAm2
	}
}
