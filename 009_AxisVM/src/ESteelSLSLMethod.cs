/*
 * Three options, member, custom or sslslm_Conn, coded 0 to 2.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("AD8C04DC-E301-430C-A860-77E2BFDD2CEC")]
	public enum ESteelSLSLMethod
	{
		sslslm_Member,
		sslslm_Custom,
		sslslm_Conn
	}
}
