/*
 * Delegate matching the Error event's index and error code, kept out of COM by ComVisible(false).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public delegate void IAxisVMReferencesEvents_ErrorEventHandler(int Index, int ErrorCode);
}
