/*
 * Handler type matching the workplane Error callback, receiving Index and ErrorCode.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[ComVisible(false)]
	public delegate void IAxisVMWorkplanesEvents_ErrorEventHandler([In] int Index, [In] int ErrorCode);
}
