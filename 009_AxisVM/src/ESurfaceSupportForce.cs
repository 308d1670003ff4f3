/*
 * Surface support force components Rx, Ry and Rz, coded 0 to 2.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("9BEB924C-9F8E-4EEE-A8CC-57F292D779D4")]
	public enum ESurfaceSupportForce
	{
		ssfRx,
		ssfRy,
		ssfRz
	}
}
