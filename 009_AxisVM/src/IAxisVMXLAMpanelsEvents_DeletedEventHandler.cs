/*
 * Handler type matching the panel Deleted callback, hidden from COM.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[ComVisible(false)]
	public delegate void IAxisVMXLAMpanelsEvents_DeletedEventHandler([In] int Index);
}
