/*
 * Stage load combination rules numbered 1 to 3; the default value 0 is not a member.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("B4AF880F-0247-4435-91D3-9BA57DEC443B")]
	public enum EStageLoadCombinationRule
	{
		slcr_NoCombinations = 1,
		slcr_AllLoadCaseActive = 2,
		slcr_AtLeastOneLoadCaseActive = 3
	}
}
