/*
 * Handler type matching the workplane Deleted callback, not exposed to COM.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[ComVisible(false)]
	public delegate void IAxisVMWorkplanesEvents_DeletedEventHandler([In] int Index);
}
