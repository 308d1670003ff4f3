/*
 * Beta for steel fire parameters is set automatically (0) or by the user (1).
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{

	[Guid("56410048-E292-42DF-AFC7-67FA6992FBAD")]
	public enum ESteelFireParBetaMethod
	{
		sfpbm_Auto,
		sfpbm_User
	}
}
