/*
 * Declares the IDispatch-only sink that the server calls during analyses to report progress,
 * errors and completion; calls bind by DispId, not member order.
 */
namespace AxisVM
{
	using System;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("B417916C-6EF4-44FC-A45B-493A01C24E7E")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface IAxisVMCalculationEvents
	{
		/// <summary>
		/// Abort is [In, Out], so a handler can write a value that is marshaled back to the caller
		/// when the method returns.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(201)]
		void MainProgress([In] double Progress, [In] [Out] ref ELongBoolean Abort);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(202)]
		void Error([In] int Index, [In] int ErrorCode);
		
		/// <summary>
		/// UnmanagedType.Struct on object means VARIANT, so these arrive as boxed objects whose
		/// runtime type must be checked before casting.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(203)]
		void Finished([In] int Index, [In] EAnalysisType AnalysisType, [In] [MarshalAs(UnmanagedType.Struct)] object FinishTypes, [In] [MarshalAs(UnmanagedType.Struct)] object Messages, [In] [MarshalAs(UnmanagedType.Struct)] object LoadCaseOrCombinationIds);
	}
}
