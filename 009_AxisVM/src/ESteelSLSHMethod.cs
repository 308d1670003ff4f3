/*
 * Options of member, structure, custom or level, coded 0 to 3.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("EB3191CF-32BF-4585-B406-AACF39A6234F")]
	public enum ESteelSLSHMethod
	{
		sslshm_Member,
		sslshm_Structure,
		sslshm_Custom,
		sslshm_Level
	}
}
