/*
 * Declares a dispatch-only COM event interface with three callbacks: Cleared, Deleted with an
 * index, and Error with an index and an error code.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[global::System.Runtime.InteropServices.GuidAttribute("F2D3FE76-B15B-4E6B-A430-CE0F5477A396")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[ComImport()]
	public interface IAxisVMReferencesEvents
	{
		[DispId(201)]
		void Cleared();
		[DispId(202)]
		void Deleted(int Index);
		[DispId(203)]
		void Error(int Index, int ErrorCode);
	}
}
