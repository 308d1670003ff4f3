/*
 * Spring force codes leave a gap at 3: Rx to Rz are 0 to 2, and Rxx to Rzz are 4 to 6.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("E4E5EBC1-C34C-4AAF-BF58-E3DCC017C725")]
	public enum ESpringForce
	{
		sfRx = 0,
		sfRy,
		sfRz,
		sfRxx = 4,
		sfRyy,
		sfRzz
	}
}
