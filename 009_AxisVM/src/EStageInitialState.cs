/*
 * Stage initial states numbered from 1, so the default value 0 names no member.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("DD7F3559-BCCF-49CD-A337-5C7256B48C33")]
	public enum EStageInitialState
	{
		sis_Normal = 1,
		sis_OnlyStrain = 2,
		sis_OnlyStress = 3
	}
}
