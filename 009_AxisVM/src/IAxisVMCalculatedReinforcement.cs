/*
 * Declares the managed view of a COM interface through which a client reads calculated
 * reinforcement results for surfaces from a COM server. Every call passes through the runtime's
 * COM marshaler. Single-surface methods fill a caller-supplied RReinforcements struct by reference
 * and return either a combination name as a string or plain int ids. The All... methods return
 * SAFEARRAYs, which arrive as System.Array. Each method returns an int, and the same object
 * exposes two read-write properties, EnvelopeUID and AnalysisType.
 */
namespace AxisVM
{
	using System;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	
	/// <summary>
	/// FDual with ComImport lets calls bind either through the vtable or through IDispatch. Vtable
	/// slots follow the order in which members are declared, so reordering, inserting or removing
	/// members breaks early-bound calls, and changing a DispId breaks late-bound ones. The Guid
	/// must match the server's interface id, or the cast from the COM object fails.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
	[Guid("5E59B15F-C6A9-4B81-A4E2-6527552C4EF2")]
	[ComImport]
	public interface IAxisVMCalculatedReinforcement
	{
		/// <summary>
		/// Reinforcements is marshaled in both directions: the caller's struct is sent to the
		/// server and overwritten with the server's values on return. Combination comes back as a
		/// BSTR, which the marshaler converts to a managed string and frees.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(202)]
		int GetCalculatedReinforcementsByLoadCaseId([In] int SurfaceId, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] [Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] out string Combination);
		
		/// <summary>
		/// Same shape as the load-case query, but the result is selected by a load combination id
		/// instead.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(203)]
		int GetCalculatedReinforcementsByLoadCombinationId([In] int SurfaceId, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] [Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] out string Combination);
		
		/// <summary>
		/// Takes no load case, combination or load level; only the surface and the analysis type
		/// select the envelope result.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(204)]
		int GetEnvelopeCalculatedReinforcements([In] int SurfaceId, [In] EAnalysisType AnalysisType, [In] [Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] out string Combination);
		
		/// <summary>
		/// Adds a combination type and an EReinforcement component, which choose the critical
		/// result returned for the surface.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(205)]
		int GetCriticalCalculatedReinforcements([In] int SurfaceId, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] EReinforcement Component, [In] [Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] out string Combination);
		
		/// <summary>
		/// Has no SurfaceId parameter and returns two SAFEARRAYs: Reinforcements holds
		/// RReinforcements records (VT_RECORD) and Combinations holds BSTRs. Both come back typed
		/// only as System.Array, so callers must cast the elements.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(206)]
		int GetAllCalculatedReinforcementsByLoadCaseId([In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] [Out] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] [Out] out Array Combinations);
		
		/// <summary>
		/// Combination-id counterpart of the array query above, with identical output marshaling.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(207)]
		int GetAllCalculatedReinforcementsByLoadCombinationId([In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] [Out] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] [Out] out Array Combinations);
		
		/// <summary>
		/// Envelope array query; AnalysisType is its only input.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(208)]
		int GetAllEnvelopeCalculatedReinforcements([In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] [Out] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] [Out] out Array Combinations);
		
		/// <summary>
		/// Array form of the critical query, selected by combination type, analysis type and
		/// component.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(209)]
		int GetAllCriticalCalculatedReinforcements([In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] EReinforcement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] [Out] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] [Out] out Array Combinations);
		
		/// <summary>
		/// These short forms take only a SurfaceId plus outputs; load case, combination, load level
		/// and analysis type are not arguments here, unlike the Get... forms.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(217)]
		int CalculatedReinforcementsByLoadCaseId([In] int SurfaceId, [In] [Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] [Out] out string Combination);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(218)]
		int CalculatedReinforcementsByLoadCombinationId([In] int SurfaceId, [In] [Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] [Out] out string Combination);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(219)]
		int EnvelopeCalculatedReinforcements([In] int SurfaceId, [In] [Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] [Out] out string Combination);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(220)]
		int CriticalCalculatedReinforcements([In] int SurfaceId, [In] [Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] [Out] out string Combination);
		
		/// <summary>
		/// Array forms of the short methods, with no input argument at all.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(221)]
		int AllCalculatedReinforcementsByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] [Out] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] [Out] out Array Combinations);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(222)]
		int AllCalculatedReinforcementsByLoadCombinationId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] [Out] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] [Out] out Array Combinations);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(223)]
		int AllEnvelopeCalculatedReinforcements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] [Out] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] [Out] out Array Combinations);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(224)]
		int AllCriticalCalculatedReinforcements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] [Out] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] [Out] out Array Combinations);
		
		/// <summary>
		/// Instead of a combination name, reports the load case or combination id and the load
		/// level as plain ints.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(228)]
		int GetEnvelopeCalculatedReinforcements2([In] int SurfaceId, [In] EAnalysisType AnalysisType, [In] EReinforcement Component, [In] [Out] ref RReinforcements Reinforcements, out int LoadCaseOrCombinationId, out int LoadLevel);
		
		/// <summary>
		/// Factors arrives as a double array (VT_R8) and LoadCaseIds as an int array (VT_I4).
		/// CriticalCombinationType is an output separate from the CombinationType input.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(229)]
		int GetCriticalCalculatedReinforcements2([In] int SurfaceId, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] EReinforcement Component, [In] [Out] ref RReinforcements Reinforcements, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] [Out] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] [Out] out Array LoadCaseIds);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(232)]
		int EnvelopeCalculatedReinforcements2([In] int SurfaceId, [In] [Out] ref RReinforcements Reinforcements, out int LoadCaseOrCombinationId, out int LoadLevel);
		
		/// <summary>
		/// Short form of the critical query above, with the same output marshaling for
		/// CriticalCombinationType, Factors and LoadCaseIds.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(233)]
		int CriticalCalculatedReinforcements2([In] int SurfaceId, [In] [Out] ref RReinforcements Reinforcements, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] [Out] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] [Out] out Array LoadCaseIds);
		
		/// <summary>
		/// Property accessors also occupy vtable slots, so they must stay after the methods in this
		/// order.
		/// </summary>
		[DispId(225)]
		int EnvelopeUID { get; set; }
		
		[DispId(226)]
		EAnalysisType AnalysisType { get; set; }
	}
}
