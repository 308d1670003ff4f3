/*
 * Dispatch-only callback interface for panel deletion and error notifications. Each call arrives
 * by DispId, so 201 and 202 must match what the COM source fires.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[Guid("2FAF371A-E6DB-4585-BBED-26462F6D800F")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IAxisVMXLAMpanelsEvents
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(201)]
		void Deleted([In] int Index);

		[DispId(202)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Error([In] int Index, [In] int ErrorCode);
	}
}
