/*
 * Managed handler type matching the Deleted callback's signature, hidden from COM.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[ComVisible(false)]
	public delegate void IAxisVMWindowsEvents_DeletedEventHandler([In] int Index);
}
