/*
 * Declares a dispatch-only COM event interface with three callbacks: Cleared with no arguments,
 * Deleted with an index, and Error with an index and an error code.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[global::System.Runtime.InteropServices.GuidAttribute("BD713C98-12FB-4CEA-8440-333885785D00")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[ComImport()]
	public interface IAxisVMRebarSteelGradesEvents
	{
		[DispId(201)]
		void Cleared();
		[DispId(202)]
		void Deleted(int Index);
		[DispId(203)]
		void Error(int Index, int ErrorCode);
	}
}
