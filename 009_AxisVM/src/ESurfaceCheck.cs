/*
 * A surface can be checked, cannot be checked, or was manipulated afterwards.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("B53447CA-2EBC-4379-B477-83E35FD1BC03")]
	public enum ESurfaceCheck
	{
		sch_CanBeChecked,
		sch_CanNotBeChecked,
		sch_ManipulatedAfterwards
	}
}
