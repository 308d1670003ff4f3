/*
 * Declares managed views of AxisVM COM interfaces: one for reading analysis results, one for
 * editing rigid bodies, and a dispatch-only event interface for each, with delegate types that
 * copy the event signatures. The interfaces are ComImport and have no bodies, so every call goes
 * to an object supplied by the COM server. Calls through the dual interfaces use vtable slots in
 * declaration order, while late-bound calls use the DispId numbers, so both must match the server.
 * Structs cross the boundary as records, and arrays cross as SAFEARRAYs whose element types are
 * fixed by the MarshalAs attributes.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	#region Interfaces

	/// <summary>
	/// This interface has no InterfaceType attribute, so it defaults to dual, and early-bound calls
	/// find each member by its position. Inserting or reordering a member shifts every later slot,
	/// including the three members after the region end. A mismatch then calls the wrong server
	/// method without any error being raised.
	/// </summary>
	[ComImport]
	[Guid("33CC1510-A965-4110-A5A8-50428539C84E")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IAxisVMResults
	{
		#region Methods

		/// <summary>
		/// PreserveSig is not set, so a failing HRESULT surfaces as a COMException and the int
		/// shown is the retval. ErrorCode is a second value the server reports on top of that.
		/// </summary>
		[DispId(205)]
		[return: MarshalAs(UnmanagedType.I4)]
		int get_LoadCaseId([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase, [Out, MarshalAs(UnmanagedType.I4)] out int ErrorCode);

		[DispId(206)]
		[return: MarshalAs(UnmanagedType.I4)]
		int get_LoadCombinationId([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase);

		[DispId(207)]
		[return: MarshalAs(UnmanagedType.I4)]
		int get_LoadLevelCount([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase);

		[DispId(208)]
		[return: MarshalAs(UnmanagedType.I4)]
		int get_ModeShapeCount([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase);

		[DispId(209)]
		[return: MarshalAs(UnmanagedType.I4)]
		int get_ResultCaseOfLoadCase([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int LoadCaseId);

		[DispId(210)]
		[return: MarshalAs(UnmanagedType.I4)]
		int get_ResultCaseOfLoadCombination([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int LoadCombination);

		[DispId(211)]
		[return: MarshalAs(UnmanagedType.R8)]
		double get_Frequency([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, MarshalAs(UnmanagedType.I4)] int FrequencyId);

		/// <summary>
		/// The VT_R8 SAFEARRAY arrives as System.Array with double elements. A SAFEARRAY with a
		/// non-zero lower bound does not cast to double[], so check GetLowerBound before casting.
		/// </summary>
		[DispId(212)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetAllFrequencies([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out System.Array Frequencies);

		/// <summary>
		/// The [In, Out] ref struct is marshaled to the server and copied back after the call. C#
		/// requires the variable to be assigned first, so pass an initialized RFrequencyParameters.
		/// </summary>
		[DispId(213)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetFrequencyParameters([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, MarshalAs(UnmanagedType.I4)] int FrequencyId, [In, Out] ref AxisVM.RFrequencyParameters FrequencyParameters);

		[DispId(214)]
		[return: MarshalAs(UnmanagedType.R8)]
		double get_Ncr([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, MarshalAs(UnmanagedType.I4)] int ModeShapeId);

		[DispId(215)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetAllNcr([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out System.Array Ncr);

		[DispId(216)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetNcrParameters([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, MarshalAs(UnmanagedType.I4)] int ModeShapeId, [In, Out] ref AxisVM.RNcrParameters NcrParameters);

		[DispId(217)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetNonLinearAnalysisResultInfo([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, MarshalAs(UnmanagedType.I4)] int LoadLevel, [In, Out] ref AxisVM.RNonLinearAnalysisResultInfo NonLinearAnalysisResultInfo);

		[DispId(218)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetNonLinearAnalysisParameters([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, Out] ref AxisVM.RNonLinearAnalysis NonLinearAnalysisParameters);

		[DispId(219)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetVibrationParameters([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, Out] ref AxisVM.RVibration VibrationParameters);

		[DispId(220)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetNonLinearVibrationParameters([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, Out] ref AxisVM.RVibration NonLinearVibrationParameters);

		[DispId(221)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetBucklingParameters([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, Out] ref AxisVM.RBuckling BucklingParameters);

		/// <summary>
		/// ELongBoolean is marshaled as a four-byte integer in both directions, as it is in
		/// SetModeActive just below, which takes the same three keys.
		/// </summary>
		[DispId(232)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetModeActive([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, MarshalAs(UnmanagedType.I4)] int FrequencyId, [Out, MarshalAs(UnmanagedType.I4)] out ELongBoolean Value);

		[DispId(233)]
		[return: MarshalAs(UnmanagedType.I4)]
		int SetModeActive([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, MarshalAs(UnmanagedType.I4)] int FrequencyId, [In, MarshalAs(UnmanagedType.I4)] ELongBoolean Value);

		[DispId(234)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetSeismicEqCoeff([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, MarshalAs(UnmanagedType.I4)] int FrequencyId, [In, Out] ref AxisVM.RSeismicEq Value);

		/// <summary>
		/// GetCapacityCurve also fills an RSpectrumData record. GetCapacityCurvePushOver with
		/// DispId 238 takes the same first two inputs and only returns the x and y arrays.
		/// </summary>
		[DispId(235)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetCapacityCurve([In, MarshalAs(UnmanagedType.I4)] ECapacityCurveType CapacityCurveType, [In, MarshalAs(UnmanagedType.I4)] int LoadCaseId, [In, Out] ref AxisVM.RSpectrumData SpectrumData, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out System.Array x, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out System.Array y);

		[DispId(236)]
		[return: MarshalAs(UnmanagedType.I4)]
		int get_TimeStepCount([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase);

		[DispId(238)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetCapacityCurvePushOver([In, MarshalAs(UnmanagedType.I4)] ECapacityCurveType CapacityCurveType, [In, MarshalAs(UnmanagedType.I4)] int LoadCaseId, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out System.Array x, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out System.Array y);

		/// <summary>
		/// VT_RECORD with RPoint3d means each element is an RPoint3d struct. That struct's managed
		/// layout must match the record type the server describes, or the elements are read
		/// wrongly.
		/// </summary>
		[DispId(239)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetAllModalMassfactors([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(AxisVM.RPoint3d))] out System.Array ModalMassfactors);

		[DispId(240)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetAllActivatedMasses([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(AxisVM.RPoint3d))] out System.Array ActivatedMasses);

		/// <summary>
		/// NodeIDs is passed by reference as [In, Out], so the server receives the caller's array
		/// and may hand back a different one in the same variable. UsedMass is output only.
		/// </summary>
		[DispId(241)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetUsedMassOfNodes([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref System.Array NodeIDs, [In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int ResultCase, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(AxisVM.RPoint3d))] out System.Array UsedMass);

		[DispId(242)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetResultsValid([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int LoadCaseOrCombinationIds, [Out, MarshalAs(UnmanagedType.I4)] out ELongBoolean ResultsValid);

		/// <summary>
		/// AbsX is an input flag. The three outputs are separate SAFEARRAYs, two of int and one of
		/// double, and each is allocated by the server.
		/// </summary>
		[DispId(243)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetSectionCoordinates([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref System.Array ContinousMemberIds, [In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] ELongBoolean AbsX, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out System.Array LineIds, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out System.Array SectionCounts, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] out System.Array SectionCoordinates);

		/// <summary>
		/// Strings cross as BSTRs. Every array here is [In, Out] by reference, so each variable
		/// must hold an array before the call and may be replaced by it. OptionsJSON goes in and
		/// PropertiesJSON comes out.
		/// </summary>
		[DispId(244)]
		[return: MarshalAs(UnmanagedType.I4)]
		int SaveXYchartToMetaFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref System.Array PointsCount, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] ref System.Array x, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] ref System.Array y, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] ref System.Array Ylabels, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] ref System.Array Xmarkers, [In, MarshalAs(UnmanagedType.BStr)] string OptionsJSON, [Out, MarshalAs(UnmanagedType.BStr)] out string PropertiesJSON);

		/// <summary>
		/// The OptionsJSON returned here has the same type and marshaling as the OptionsJSON input
		/// of SaveXYchartToMetaFile. Indent and Escape are four-byte flags.
		/// </summary>
		[DispId(245)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetXYchartOptionsJSON([In, MarshalAs(UnmanagedType.I4)] ELongBoolean Indent, [In, MarshalAs(UnmanagedType.I4)] ELongBoolean Escape, [Out, MarshalAs(UnmanagedType.BStr)] out string OptionsJSON);

		[DispId(246)]
		[return: MarshalAs(UnmanagedType.I4)]
		int SetUserCreep([In, MarshalAs(UnmanagedType.I4)] ELongBoolean Creep);

		/// <summary>
		/// UpdateResults takes no arguments, so whatever it acts on is state held by the server
		/// object.
		/// </summary>
		[DispId(248)]
		[return: MarshalAs(UnmanagedType.I4)]
		int UpdateResults();

		[DispId(249)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetTotalLoadsByLoadCaseID([In, MarshalAs(UnmanagedType.I4)] EAnalysisType AnalysisType, [In, MarshalAs(UnmanagedType.I4)] int LoadCaseId, [Out, MarshalAs(UnmanagedType.I4)] out ELongBoolean UnbalancedLoadsExist, [In, Out] ref AxisVM.RTotalLoads TotalLoads);

		/// <summary>
		/// Each suffixed variant takes its own struct type and has its own DispId. The struct
		/// passed must be exactly the one in that signature, since its layout is what gets
		/// marshaled.
		/// </summary>
		[DispId(253)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetNonLinearAnalysisParameters_V162([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, Out] ref AxisVM.RNonLinearAnalysis_V162 NonLinearAnalysisParameters);

		[DispId(254)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetVibrationParameters_V162([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, Out] ref AxisVM.RVibration_V162 VibrationParameters);

		[DispId(255)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetNonLinearVibrationParameters_V162([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, Out] ref AxisVM.RVibration_V162 NonLinearVibrationParameters);

		[DispId(256)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetBucklingParameters_V162([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, Out] ref AxisVM.RBuckling_V162 BucklingParameters);

		[DispId(257)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetDynamicParameters([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, Out] ref AxisVM.RDynamicAnalysis_V162 DynamicParameters);

		[DispId(258)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetPushOverParameters([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, Out] ref AxisVM.RPushOverAnalysis_V162 PushOverParameters);

		[DispId(260)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetNonLinearAnalysisParameters_V27([In, MarshalAs(UnmanagedType.I4)] int ResultCase, [In, Out] ref AxisVM.RNonLinearAnalysis_V27 NonLinearAnalysisParameters);

		#endregion
        /// <summary>
        /// Unlike the other members, this one has no MarshalAs attributes, so the int return gets
        /// default interop marshaling. It still occupies the next vtable slot after
        /// GetNonLinearAnalysisParameters_V27.
        /// </summary>
        [DispId(261)]
        int get_ResultCaseCount([In] EAnalysisType AnalysisType);
        /// <summary>
        /// The getter returns a COM interface pointer, which the runtime wraps in a managed object
        /// of the declared type. The DispId applies to the property as a whole.
        /// </summary>
        [DispId(262)]
        AxisVMForces Forces { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(263)]
        AxisVMCalculatedReinforcement CalculatedReinforcement { [return: MarshalAs(UnmanagedType.Interface)] get; }
	}

	/// <summary>
	/// Dispatch-only, so vtable order plays no part here and only DispId 201 routes calls. An
	/// object that implements this interface receives Error through IDispatch::Invoke with the
	/// event's two integers.
	/// </summary>
	[ComImport]
	[Guid("1641DA34-2D0E-4CD6-9E6C-59321B192CD2")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IAxisVMResultsEvents
	{
		#region Methods

		[DispId(201)]
		void Error([In, MarshalAs(UnmanagedType.I4)] int Index, [In, MarshalAs(UnmanagedType.I4)] int ErrCode);

		#endregion
	}

	/// <summary>
	/// Dual like IAxisVMResults, so member order sets the early-bound slots and the DispIds serve
	/// late binding. Its DispIds overlap those of IAxisVMResults without conflict, because each
	/// interface has its own numbering.
	/// </summary>
	[ComImport]
	[Guid("570B35FD-D96F-4B84-B43F-9A956635A4D2")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IAxisVMRigidBodies
	{
		#region Methods

		[DispId(202)]
		[return: MarshalAs(UnmanagedType.I4)]
		int Clear();

		/// <summary>
		/// Index selects one rigid body, as it does in GetLines. The int result is the retval
		/// described for get_LoadCaseId.
		/// </summary>
		[DispId(203)]
		[return: MarshalAs(UnmanagedType.I4)]
		int Delete([In, MarshalAs(UnmanagedType.I4)] int Index);

		/// <summary>
		/// This method and AddSelectedLines take no arguments, so the lines they use come from
		/// state kept by the server.
		/// </summary>
		[DispId(204)]
		[return: MarshalAs(UnmanagedType.I4)]
		int DefineSelectedLinesAsRigidBody();

		[DispId(205)]
		[return: MarshalAs(UnmanagedType.I4)]
		int AddSelectedLines();

		/// <summary>
		/// LineIds is passed by value as a SAFEARRAY of four-byte integers. The server gets a copy,
		/// and the caller's variable is not replaced.
		/// </summary>
		[DispId(206)]
		[return: MarshalAs(UnmanagedType.I4)]
		int Add([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] System.Array LineIds);

		/// <summary>
		/// The server allocates the LineIds array, so any array held in the variable beforehand is
		/// dropped.
		/// </summary>
		[DispId(207)]
		[return: MarshalAs(UnmanagedType.I4)]
		int GetLines([In, MarshalAs(UnmanagedType.I4)] int Index, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out System.Array LineIds);

		[DispId(208)]
		[return: MarshalAs(UnmanagedType.I4)]
		int RemoveLinesFromRigidBodies([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] System.Array LineIds);

		/// <summary>
		/// The _vb variants take the same array by reference as [In, Out], so the server receives a
		/// pointer to the caller's SAFEARRAY and can change what the variable holds. The by-value
		/// forms at DispIds 206 and 208 cannot do this.
		/// </summary>
		[DispId(209)]
		[return: MarshalAs(UnmanagedType.I4)]
		int Add_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref System.Array LineIds);

		[DispId(210)]
		[return: MarshalAs(UnmanagedType.I4)]
		int RemoveLinesFromRigidBodies_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref System.Array LineIds);

		#endregion
	}

	[ComImport]
	[Guid("75811228-FC44-4546-97F7-FFD19E53AFDE")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IAxisVMRigidBodiesEvents
	{
		#region Methods

		/// <summary>
		/// The parameter is named ErrorCode here and ErrCode in IAxisVMResultsEvents. Late-bound
		/// dispatch matches arguments by position and DispId, so the name difference does not
		/// affect routing.
		/// </summary>
		[DispId(201)]
		void Error([In, MarshalAs(UnmanagedType.I4)] int Index, [In, MarshalAs(UnmanagedType.I4)] int ErrorCode);

		#endregion
	}
	#endregion

	#region Delegates

	/// <summary>
	/// ComVisible(false) keeps this delegate out of exported COM type information. Its parameters
	/// copy IAxisVMResultsEvents.Error exactly, so a handler of this type accepts the same two
	/// integers.
	/// </summary>
	[ComVisible(false)]
	public delegate void IAxisVMResultsEvents_ErrorEventHandler([In, MarshalAs(UnmanagedType.I4)] int Index, [In, MarshalAs(UnmanagedType.I4)] int ErrCode);

	/// <summary>
	/// Matches IAxisVMRigidBodiesEvents.Error parameter for parameter, including the ErrorCode
	/// name, and is likewise hidden from COM.
	/// </summary>
	[ComVisible(false)]
	public delegate void IAxisVMRigidBodiesEvents_ErrorEventHandler([In, MarshalAs(UnmanagedType.I4)] int Index, [In, MarshalAs(UnmanagedType.I4)] int ErrorCode);

	#endregion
}
