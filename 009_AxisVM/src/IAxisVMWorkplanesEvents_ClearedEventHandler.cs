/*
 * Handler type for the parameterless Cleared callback, hidden from COM.
 */
using System.Runtime.InteropServices;

namespace AxisVM
{
	[ComVisible(false)]
	public delegate void IAxisVMWorkplanesEvents_ClearedEventHandler();
}
