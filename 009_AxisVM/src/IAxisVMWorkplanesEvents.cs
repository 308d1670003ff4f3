/*
 * Dispatch-only callback interface through which a COM source reports that workplanes were
 * cleared, that one was deleted, or that an operation failed with an error code. Delivery depends
 * on DispIds 201–203 staying as declared.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("B9CB4701-DDFA-41BD-9878-91D2C5D16171")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface IAxisVMWorkplanesEvents
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(201)]
		void Cleared();

		[DispId(202)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Deleted([In] int Index);

		[DispId(203)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Error([In] int Index, [In] int ErrorCode);
	}
}
