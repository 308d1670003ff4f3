/*
 * Sheeting kinds for shear fields, with custom sheeting as the final code, 3.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("DBF5BF44-DF96-4558-8CBE-D9257F3A3626")]
	public enum EShearFieldSheetingType
	{
		// 0
		sfstTrapezoidalSheet,
		// 1
		sfstSandwichPanel,
		// 2
		sfstLinerTray,
		// 3
		sfstCustomSheeting
	}
}
