/*
 * Parameterless delegate matching the Cleared event, kept out of COM by ComVisible(false).
 */
using System.Runtime.InteropServices;

namespace AxisVM
{
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public delegate void IAxisVMReferencesEvents_ClearedEventHandler();
}
