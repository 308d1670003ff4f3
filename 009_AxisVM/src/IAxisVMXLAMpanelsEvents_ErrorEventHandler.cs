/*
 * Handler type matching the panel Error callback, taking Index and ErrorCode.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[ComVisible(false)]
	public delegate void IAxisVMXLAMpanelsEvents_ErrorEventHandler([In] int Index, [In] int ErrorCode);
}
