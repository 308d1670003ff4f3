/*
 * Chooses between converting loads to masses (0) and using masses only (1).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("C45249EA-B8F1-4951-982D-B859F2475981")]
	public enum EMassControl
	{
		mcConvertLoadToMasses,
		mcMassesOnly
	}
}
