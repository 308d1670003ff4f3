/*
 * Five seismic limit states, from selsOther to selsCollapse, exposed to COM.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("E3454B83-D9A9-4437-BE75-2416B4C1C9F5")]
	public enum ESeismicLimitState
	{
		// 0
		selsOther,
		// 1
		selsOperational,
		// 2
		selsDamage,
		// 3
		selsLifeSafety,
		// 4
		selsCollapse
	}
}
