/*
 * Managed handler type whose parameters mirror the New callback, hidden from COM.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[ComVisible(false)]
	public delegate void IAxisVMWindowsEvents_NewEventHandler([In] int Index, [In] EWindowSplit WindowSplit, [In] double SplitPosition);
}
