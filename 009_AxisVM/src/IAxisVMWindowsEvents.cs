/*
 * Declares the dispatch-only callback interface a COM source calls to report that a window was
 * deleted, that an error occurred, or that a split window was created. Each incoming call is
 * routed by its DispId, so renumbering 202–204 breaks delivery.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[Guid("D26E120E-D52B-487F-8D35-95F1FE21D189")]
	[ComImport]
	public interface IAxisVMWindowsEvents
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(202)]
		void Deleted([In] int Index);

		[DispId(203)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Error([In] int Index, [In] int ErrorCode);

		[DispId(204)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void New([In] int Index, [In] EWindowSplit WindowSplit, [In] double SplitPosition);
	}
}
