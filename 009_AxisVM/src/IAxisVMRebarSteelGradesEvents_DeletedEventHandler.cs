/*
 * Delegate matching the Deleted event's index argument, kept out of COM by ComVisible(false).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public delegate void IAxisVMRebarSteelGradesEvents_DeletedEventHandler(int Index);
}
