/*
 * Surface kinds, from stHole as 0 to shell as 4.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("F7EC1DCF-D985-4EB5-849A-A40C193CD6CC")]
	public enum ESurfaceType
	{
		stHole,
		stMembraneStress,
		stMembraneStrain,
		stPlate,
		stShell
	}
}
