/*
 * Declares a dispatch-only COM event interface with one Error callback that passes an index and an
 * error code.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[global::System.Runtime.InteropServices.GuidAttribute("32F5DA2E-7786-4CB2-826B-EBF914FA10A5")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
	public interface IAxisVMReinforcementCheckEvents
	{
		[DispId(201)]
		void Error(int Index, int ErrCode);
	}
}
