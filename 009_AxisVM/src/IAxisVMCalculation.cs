/*
 * Declares the COM interface a client uses to start analyses on the server's model. Each method
 * returns an ELongBoolean rather than a .NET bool, so callers compare the result against its enum
 * members. Parameter structs are passed by reference in both directions, so the server reads the
 * caller's settings and can write values back into the caller's copy. Methods ending in 2 add a
 * ShowError flag and an ErrorList string output, and the _V162 and _V27 members take parameter
 * structs carrying those same suffixes.
 */
namespace AxisVM
{
	using System;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	
	/// <summary>
	/// Dual interface: member order fixes the vtable slots and DispIds fix late-bound dispatch, so
	/// both must be kept when editing.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[Guid("D571513F-0F06-45CD-8B3C-9D7AF86F7E01")]
	[ComImport]
	public interface IAxisVMCalculation
	{
		/// <summary>
		/// Takes only the user-interaction mode; linear analysis has no parameter struct.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(201)]
		ELongBoolean LinearAnalysis([In] ECalculationUserInteraction UserInteraction);
		
		/// <summary>
		/// AnalysisParameters must be filled in before the call; because it is [In, Out], any
		/// values the server changes are copied back into the caller's struct.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(202)]
		ELongBoolean NonLinearAnalysis([In] [Out] ref RNonLinearAnalysis AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
		
		/// <summary>
		/// Vibration and NonLinearVibration share the RVibration struct type.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(203)]
		ELongBoolean Vibration([In] [Out] ref RVibration AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(204)]
		ELongBoolean Buckling([In] [Out] ref RBuckling AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(205)]
		ELongBoolean NonLinearVibration([In] [Out] ref RVibration AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
		
		/// <summary>
		/// ErrorList is a BSTR out parameter that the marshaler converts to a managed string;
		/// ShowError is passed as ELongBoolean, not bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(207)]
		ELongBoolean LinearAnalysis2([In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(208)]
		ELongBoolean NonLinearAnalysis2([In] [Out] ref RNonLinearAnalysis AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(209)]
		ELongBoolean Vibration2([In] [Out] ref RVibration AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(210)]
		ELongBoolean Buckling2([In] [Out] ref RBuckling AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(211)]
		ELongBoolean NonLinearVibration2([In] [Out] ref RVibration AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
		
		/// <summary>
		/// DynamicAnalysis and PushOverAnalysis exist only in the form with ShowError and
		/// ErrorList.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(212)]
		ELongBoolean DynamicAnalysis([In] [Out] ref RDynamicAnalysis AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(213)]
		ELongBoolean PushOverAnalysis([In] [Out] ref RPushOverAnalysis AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
		
		/// <summary>
		/// Each _V162 member takes its own _V162 struct type, so a struct prepared for an
		/// unsuffixed method cannot be passed here without copying its fields across.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(214)]
		ELongBoolean NonLinearAnalysis_V162([In] [Out] ref RNonLinearAnalysis_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(215)]
		ELongBoolean NonLinearAnalysis2_V162([In] [Out] ref RNonLinearAnalysis_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(216)]
		ELongBoolean Vibration_V162([In] [Out] ref RVibration_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(217)]
		ELongBoolean NonLinearVibration_V162([In] [Out] ref RVibration_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(218)]
		ELongBoolean Vibration2_V162([In] [Out] ref RVibration_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(219)]
		ELongBoolean NonLinearVibration2_V162([In] [Out] ref RVibration_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
		
		/// <summary>
		/// Buckling_V162 and Buckling2_V162 pair up in the same way as Buckling and Buckling2.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(220)]
		ELongBoolean Buckling_V162([In] [Out] ref RBuckling_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(222)]
		ELongBoolean Buckling2_V162([In] [Out] ref RBuckling_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(223)]
		ELongBoolean DynamicAnalysis_V162([In] [Out] ref RDynamicAnalysis_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(224)]
		ELongBoolean PushOverAnalysis_V162([In] [Out] ref RPushOverAnalysis_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
		
		/// <summary>
		/// The _V27 pair repeats the nonlinear analysis calls with RNonLinearAnalysis_V27, in both
		/// the plain form and the ShowError/ErrorList form.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(225)]
		ELongBoolean NonLinearAnalysis_V27([In] [Out] ref RNonLinearAnalysis_V27 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(226)]
		ELongBoolean NonLinearAnalysis2_V27([In] [Out] ref RNonLinearAnalysis_V27 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] [Out] out string ErrorList);
	}
}
