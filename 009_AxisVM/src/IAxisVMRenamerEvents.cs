/*
 * Declares a dispatch-only COM event interface with one Error callback carrying an index and an
 * error code.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[global::System.Runtime.InteropServices.GuidAttribute("D7DC8901-0100-4B7E-9FFC-71740A28CC82")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[ComImport()]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IAxisVMRenamerEvents
	{
		[DispId(201)]
		void Error(int Index, int ErrCode);
	}
}
