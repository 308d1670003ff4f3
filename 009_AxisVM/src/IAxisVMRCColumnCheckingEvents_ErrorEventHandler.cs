/*
 * Delegate with the same signature as the Error event, hidden from COM by ComVisible(false).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public delegate void IAxisVMRCColumnCheckingEvents_ErrorEventHandler(int Index, int ErrorCode);
}
