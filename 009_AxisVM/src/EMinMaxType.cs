/*
 * Selects the minimum (0), the maximum (1) or both (2).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("7B23823F-849D-4E5D-B791-D9C3E3454C5A")]
	public enum EMinMaxType
	{
		mtMin,
		mtMax,
		mtMinMax
	}
}
