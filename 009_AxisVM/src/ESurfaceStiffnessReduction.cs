using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("18FAAB9D-F949-4686-87CE-22E91A92E228")]
	public enum ESurfaceStiffnessReduction
	{
		// 0
		ssr_AC,
		// 1
		ssr_ACS,
		// 2
		ssr_IC,
		// 3..5: the membrane components Nx, Ny, Nxy
		ssr_Nx,
		ssr_Ny,
		ssr_Nxy
	}
}
