/*
 * Declares a dispatch-only COM event interface with one Error callback that passes an index and an
 * integer error code.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[global::System.Runtime.InteropServices.GuidAttribute("7A9656D2-BEF6-4640-A577-5FAFC05907D9")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
	public interface IAxisVMRCColumnCheckingEvents
	{
		[DispId(201)]
		void Error(int Index, int ErrorCode);
	}
}
