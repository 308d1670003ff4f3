/*
 * Imports a dual COM interface that reads reinforcement check results as RReinforcementCheck
 * records, each method returning an int. The Get… methods name the result explicitly: a load case
 * or load combination id with a load level and analysis type, or, for envelope and critical
 * results, a min/max selector, a combination type where needed, and an analysis type. The shorter
 * methods from DispId 216 on take only a surface id, or no arguments at all. Single-surface
 * methods fill one record passed by ref. The All… methods return a SAFEARRAY of records instead,
 * and the load case and combination variants add a second SAFEARRAY of BSTR combination strings.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[global::System.Runtime.InteropServices.GuidAttribute("6B737628-0E17-4088-A9C7-30DDC362F852")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[ComImport()]
	public interface IAxisVMReinforcementCheck
	{
		/// <summary>
		/// The caller passes the record by ref so the server writes into it; the combination text
		/// comes back separately as an out BSTR.
		/// </summary>
		[DispId(202)]
		int GetReinforcementChecksByLoadCaseId(int SurfaceId, int LoadCaseId, int LoadLevel, EAnalysisType AnalysisType, ref RReinforcementCheck ReinforcementCheck, [MarshalAs(UnmanagedType.BStr)] out string Combination);
		[DispId(203)]
		int GetReinforcementChecksByLoadCombinationId(int SurfaceId, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, ref RReinforcementCheck ReinforcementCheck, [MarshalAs(UnmanagedType.BStr)] out string Combination);
		/// <summary>
		/// Envelope and critical queries return no combination string, unlike the load case and
		/// load combination queries.
		/// </summary>
		[DispId(204)]
		int GetEnvelopeReinforcementChecks(int SurfaceId, EMinMaxType MinMaxType, EAnalysisType AnalysisType, ref RReinforcementCheck ReinforcementCheck);
		[DispId(205)]
		int GetCriticalReinforcementChecks(int SurfaceId, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, ref RReinforcementCheck ReinforcementCheck);
		/// <summary>
		/// Takes no surface id. Results come back as a SAFEARRAY of RReinforcementCheck records,
		/// and the combination strings come back in a second SAFEARRAY of BSTRs.
		/// </summary>
		[DispId(206)]
		int GetAllReinforcementChecksByLoadCaseId(int LoadCaseId, int LoadLevel, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out System.Array ReinforcementChecks, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out System.Array Combinations);
		[DispId(207)]
		int GetAllReinforcementChecksByLoadCombinationId(int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out System.Array ReinforcementChecks, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out System.Array Combinations);
		[DispId(208)]
		int GetAllEnvelopeReinforcementChecks(EMinMaxType MinMaxType, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out System.Array ReinforcementChecks);
		[DispId(209)]
		int GetAllCriticalReinforcementChecks(EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out System.Array ReinforcementChecks);
		/// <summary>
		/// Unlike the Get… methods, these take no load case, combination, load level, min/max or
		/// analysis type arguments, only the surface id.
		/// </summary>
		[DispId(216)]
		int ReinforcementChecksByLoadCaseId(int SurfaceId, ref RReinforcementCheck ReinforcementCheck, [MarshalAs(UnmanagedType.BStr)] out string Combination);
		[DispId(217)]
		int ReinforcementChecksByLoadCombinationId(int SurfaceId, ref RReinforcementCheck ReinforcementCheck, [MarshalAs(UnmanagedType.BStr)] out string Combination);
		[DispId(218)]
		int EnvelopeReinforcementChecks(int SurfaceId, ref RReinforcementCheck ReinforcementCheck);
		[DispId(219)]
		int CriticalReinforcementChecks(int SurfaceId, ref RReinforcementCheck ReinforcementCheck);
		/// <summary>
		/// Same array outputs as the matching GetAll… methods, but with no selection arguments at
		/// all.
		/// </summary>
		[DispId(220)]
		int AllReinforcementChecksByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out System.Array ReinforcementChecks, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out System.Array Combinations);
		[DispId(221)]
		int AllReinforcementChecksByLoadCombinationId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out System.Array ReinforcementChecks, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out System.Array Combinations);
		[DispId(222)]
		int AllEnvelopeReinforcementChecks([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out System.Array ReinforcementChecks);
		[DispId(223)]
		int AllCriticalReinforcementChecks([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out System.Array ReinforcementChecks);
	}
}
