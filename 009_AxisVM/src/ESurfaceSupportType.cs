/*
 * A single surface support type, elastic foundation, with the value 0.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("32A5A9AA-1A00-412B-8C4F-3C9480C953AE")]
	public enum ESurfaceSupportType
	{
		sstSurfaceElasticFoundation
	}
}
