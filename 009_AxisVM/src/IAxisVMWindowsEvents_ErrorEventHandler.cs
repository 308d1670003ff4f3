/*
 * Managed handler type matching the Error callback, hidden from COM by ComVisible(false).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[ComVisible(false)]
	public delegate void IAxisVMWindowsEvents_ErrorEventHandler([In] int Index, [In] int ErrorCode);
}
