/*
 * Declares the error event contract for the reinforcement results object: an IDispatch-only sink
 * interface and a delegate with the same Index and ErrCode parameters.
 */
namespace AxisVM
{
	using System;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	
	[ComVisible(false)]
	public delegate void IAxisVMCalculatedReinforcementEvents_ErrorEventHandler([In] int Index, [In] int ErrCode);
	
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("025B4B24-58B5-474B-A08B-112693409FF0")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface IAxisVMCalculatedReinforcementEvents
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(201)]
		void Error([In] int Index, [In] int ErrCode);
	}
}
