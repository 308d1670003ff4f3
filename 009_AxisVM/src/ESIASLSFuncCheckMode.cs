/*
 * Check modes numbered from 1, so the default value 0 names no member.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("6E95627E-03C6-4517-88AE-80024456E86B")]
	public enum ESIASLSFuncCheckMode
	{
		ssfcm_Null = 1,
		ssfcm_Brittle = 2,
		ssfcm_Ductile = 3,
		ssfcm_UseAndOperation = 4
	}
}
