/*
 * Subsoil classes A to E for two types, numbered 1 to 10, so scA_Type2 is 6.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("B32061B4-DE1A-4FB1-83BE-80F6FBBE51A6")]
	public enum ESubsoilClass
	{
		scA_Type1 = 1,
		scB_Type1,
		scC_Type1,
		scD_Type1,
		scE_Type1,
		scA_Type2,
		scB_Type2,
		scC_Type2,
		scD_Type2,
		scE_Type2
	}
}
