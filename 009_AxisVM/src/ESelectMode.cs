/*
 * A selection action selects, deselects or inverts, as codes 0 to 2.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("0A21ADA7-31B3-42AE-BE10-794E4CD7F612")]
	public enum ESelectMode
	{
		smSelect,
		smDeselect,
		smInvert
	}
}
