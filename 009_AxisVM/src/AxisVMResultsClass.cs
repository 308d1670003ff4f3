/*
 * Binds a .NET class to the COM results object, so every call runs in the server. Analysis-type
 * and result-case ints choose which result set is read. Data comes back as int returns, as ref
 * structs the server fills, or as SafeArrays marshaled to System.Array. Forces and
 * CalculatedReinforcement hand out further COM interfaces, and event subscribers attach through
 * IAxisVMResultsEvents_Event.
 */
namespace AxisVM {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Because of ComImport with FCanCreate, new on this class asks COM to create the object
    /// registered under the Guid below, and the runtime interop layer supplies the extern bodies.
    /// ClassInterface None means members are reached through the implemented interfaces.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("8D7FACBF-5DDB-49B4-9F87-41B48BDC68A5")]
    [ComSourceInterfaces("AxisVM.IAxisVMResultsEvents\x0\x0")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class AxisVMResultsClass : IAxisVMResults, AxisVMResults, IAxisVMResultsEvents_Event {
        
        /// <summary>
        /// Each DispId must equal the dispatch ID in the server's type library, because late-bound
        /// calls go by that number, and renumbering one sends the call to another member. Unlike
        /// the neighbouring get_ members, this one also reports an ErrorCode through an out
        /// parameter, while the return carries the id.
        /// </summary>
        [DispId(205)]
        public virtual extern int get_LoadCaseId([In()] EAnalysisType AnalysisType, [In()] int ResultCase, out int ErrorCode);
        
        [DispId(206)]
        public virtual extern int get_LoadCombinationId([In()] EAnalysisType AnalysisType, [In()] int ResultCase);
        
        [DispId(207)]
        public virtual extern int get_LoadLevelCount([In()] EAnalysisType AnalysisType, [In()] int ResultCase);
        
        [DispId(208)]
        public virtual extern int get_ModeShapeCount([In()] EAnalysisType AnalysisType, [In()] int ResultCase);
        
        /// <summary>
        /// get_ResultCaseOfLoadCase and get_ResultCaseOfLoadCombination take a load case or
        /// combination id and return a result-case int.
        /// </summary>
        [DispId(209)]
        public virtual extern int get_ResultCaseOfLoadCase([In()] EAnalysisType AnalysisType, [In()] int LoadCaseId);
        
        [DispId(210)]
        public virtual extern int get_ResultCaseOfLoadCombination([In()] EAnalysisType AnalysisType, [In()] int LoadCombination);
        
        [DispId(211)]
        public virtual extern double get_Frequency([In()] EAnalysisType AnalysisType, [In()] int ResultCase, [In()] int FrequencyId);
        
        /// <summary>
        /// The out Array is built from a VT_R8 SAFEARRAY, so its elements are doubles, and the
        /// caller casts it, for example to double[] when it is one-dimensional and zero-based. The
        /// int return is separate from that data.
        /// </summary>
        [DispId(212)]
        public virtual extern int GetAllFrequencies(
                        [In()] EAnalysisType AnalysisType, [In()] int ResultCase, 
                        [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Frequencies);
        
        /// <summary>
        /// The record goes in and out by reference, so the caller supplies an RFrequencyParameters
        /// instance and reads the fields the server writes back. Its layout must match the server's
        /// record.
        /// </summary>
        [DispId(213)]
        public virtual extern int GetFrequencyParameters(
                        [In()] EAnalysisType AnalysisType, [In()] int ResultCase, [In()] int FrequencyId, 
                        [In()] [Out()] ref RFrequencyParameters FrequencyParameters);
        
        [DispId(214)]
        public virtual extern double get_Ncr([In()] int ResultCase, [In()] int ModeShapeId);
        
        [DispId(215)]
        public virtual extern int GetAllNcr([In()] int ResultCase, [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Ncr);
        
        [DispId(216)]
        public virtual extern int GetNcrParameters([In()] int ResultCase, [In()] int ModeShapeId, [In()] [Out()] ref RNcrParameters NcrParameters);
        
        [DispId(217)]
        public virtual extern int GetNonLinearAnalysisResultInfo(
                        [In()] int ResultCase, [In()] int LoadLevel, 
                        [In()] [Out()] ref RNonLinearAnalysisResultInfo NonLinearAnalysisResultInfo);
        
        [DispId(218)]
        public virtual extern int GetNonLinearAnalysisParameters([In()] int ResultCase, [In()] [Out()] ref RNonLinearAnalysis NonLinearAnalysisParameters);
        
        [DispId(219)]
        public virtual extern int GetVibrationParameters([In()] int ResultCase, [In()] [Out()] ref RVibration VibrationParameters);
        
        [DispId(220)]
        public virtual extern int GetNonLinearVibrationParameters(
                        [In()] int ResultCase, [In()] [Out()] ref RVibration NonLinearVibrationParameters);
        
        [DispId(221)]
        public virtual extern int GetBucklingParameters([In()] int ResultCase, [In()] [Out()] ref RBuckling BucklingParameters);
        
        /// <summary>
        /// GetModeActive and SetModeActive address one mode by the same AnalysisType, ResultCase
        /// and FrequencyId triple, so a value read by one can be written back by the other. The
        /// flag is an ELongBoolean, not a C# bool.
        /// </summary>
        [DispId(232)]
        public virtual extern int GetModeActive([In()] EAnalysisType AnalysisType, [In()] int ResultCase, [In()] int FrequencyId, out ELongBoolean Value);
        
        [DispId(233)]
        public virtual extern int SetModeActive([In()] EAnalysisType AnalysisType, [In()] int ResultCase, [In()] int FrequencyId, [In()] ELongBoolean Value);
        
        [DispId(234)]
        public virtual extern int GetSeismicEqCoeff(
                        [In()] EAnalysisType AnalysisType, [In()] int ResultCase, [In()] int FrequencyId, 
                        [In()] [Out()] ref RSeismicEq Value);
        
        /// <summary>
        /// Returns the curve as two VT_R8 arrays, x and y, next to the filled spectrum record.
        /// GetCapacityCurvePushOver below takes the same inputs without the spectrum record.
        /// </summary>
        [DispId(235)]
        public virtual extern int GetCapacityCurve(
                        [In()] ECapacityCurveType CapacityCurveType, [In()] int LoadCaseId, 
                        [In()] [Out()] ref RSpectrumData SpectrumData, [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array x, 
                        [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array y);
        
        [DispId(236)]
        public virtual extern int get_TimeStepCount([In()] EAnalysisType AnalysisType, [In()] int ResultCase);
        
        [DispId(238)]
        public virtual extern int GetCapacityCurvePushOver(
                        [In()] ECapacityCurveType CapacityCurveType, [In()] int LoadCaseId, [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array x, 
                        [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array y);
        
        /// <summary>
        /// VT_RECORD with SafeArrayUserDefinedSubType makes each element an RPoint3d struct rather
        /// than a double. GetAllActivatedMasses and GetUsedMassOfNodes marshal their arrays the
        /// same way.
        /// </summary>
        [DispId(239)]
        public virtual extern int GetAllModalMassfactors(
                        [In()] EAnalysisType AnalysisType, [In()] int ResultCase, [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array ModalMassfactors);
        
        [DispId(240)]
        public virtual extern int GetAllActivatedMasses(
                        [In()] EAnalysisType AnalysisType, [In()] int ResultCase, 
                        [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array ActivatedMasses);
        
        /// <summary>
        /// NodeIDs goes in and out by reference as a VT_I4 SafeArray, so the array the caller
        /// passes may be replaced when the call returns.
        /// </summary>
        [DispId(241)]
        public virtual extern int GetUsedMassOfNodes(
                        [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array NodeIDs, [In()] EAnalysisType AnalysisType, [In()] int ResultCase, 
                        [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array UsedMass);
        
        [DispId(242)]
        public virtual extern int GetResultsValid([In()] EAnalysisType AnalysisType, [In()] int LoadCaseOrCombinationIds, out ELongBoolean ResultsValid);
        
        /// <summary>
        /// The member ids go in by reference and three arrays come out: LineIds and SectionCounts
        /// hold ints and SectionCoordinates holds doubles. AbsX is an ELongBoolean passed by value.
        /// </summary>
        [DispId(243)]
        public virtual extern int GetSectionCoordinates(
                        [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array ContinousMemberIds, [In()] EAnalysisType AnalysisType, [In()] ELongBoolean AbsX, 
                        [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LineIds, 
                        [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array SectionCounts, 
                        [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array SectionCoordinates);
        
        /// <summary>
        /// Every chart array goes in and out by reference, with Ylabels as a VT_BSTR array of
        /// strings. OptionsJSON goes in as a BSTR and PropertiesJSON comes out as one.
        /// GetXYchartOptionsJSON below returns a BSTR string that is also named OptionsJSON.
        /// </summary>
        [DispId(244)]
        public virtual extern int SaveXYchartToMetaFile(
                        [In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array PointsCount, 
                        [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref Array x, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref Array y, 
                        [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] ref Array Ylabels, 
                        [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref Array Xmarkers, [In()] [MarshalAs(UnmanagedType.BStr)] string OptionsJSON, 
                        [MarshalAs(UnmanagedType.BStr)] out string PropertiesJSON);
        
        [DispId(245)]
        public virtual extern int GetXYchartOptionsJSON([In()] ELongBoolean Indent, [In()] ELongBoolean Escape, [MarshalAs(UnmanagedType.BStr)] out string OptionsJSON);
        
        [DispId(246)]
        public virtual extern int SetUserCreep([In()] ELongBoolean Creep);
        
        [DispId(248)]
        public virtual extern int UpdateResults();
        
        [DispId(249)]
        public virtual extern int GetTotalLoadsByLoadCaseID(
                        [In()] EAnalysisType AnalysisType, [In()] int LoadCaseId, out ELongBoolean UnbalancedLoadsExist, 
                        [In()] [Out()] ref RTotalLoads TotalLoads);
        
        /// <summary>
        /// The suffixed members repeat earlier queries with other record types under their own
        /// DispIds. The struct passed must be the exact type each signature names, since marshaling
        /// works by that struct's layout.
        /// </summary>
        [DispId(253)]
        public virtual extern int GetNonLinearAnalysisParameters_V162([In()] int ResultCase, [In()] [Out()] ref RNonLinearAnalysis_V162 NonLinearAnalysisParameters);
        
        [DispId(254)]
        public virtual extern int GetVibrationParameters_V162([In()] int ResultCase, [In()] [Out()] ref RVibration_V162 VibrationParameters);
        
        [DispId(255)]
        public virtual extern int GetNonLinearVibrationParameters_V162(
                        [In()] int ResultCase, [In()] [Out()] ref RVibration_V162 NonLinearVibrationParameters);
        
        [DispId(256)]
        public virtual extern int GetBucklingParameters_V162([In()] int ResultCase, [In()] [Out()] ref RBuckling_V162 BucklingParameters);
        
        [DispId(257)]
        public virtual extern int GetDynamicParameters([In()] int ResultCase, [In()] [Out()] ref RDynamicAnalysis_V162 DynamicParameters);
        
        [DispId(258)]
        public virtual extern int GetPushOverParameters([In()] int ResultCase, [In()] [Out()] ref RPushOverAnalysis_V162 PushOverParameters);
        
        [DispId(260)]
        public virtual extern int GetNonLinearAnalysisParameters_V27([In()] int ResultCase, [In()] [Out()] ref RNonLinearAnalysis_V27 NonLinearAnalysisParameters);
        /// <summary>
        /// Takes only an AnalysisType, unlike the other counts, which also need a ResultCase.
        /// </summary>
        [DispId(261)]
        public virtual extern int get_ResultCaseCount([In] EAnalysisType AnalysisType);
        /// <summary>
        /// Each get returns a COM interface pointer, which .NET wraps in a runtime callable wrapper
        /// before handing it out as AxisVMForces. CalculatedReinforcement below works the same way.
        /// </summary>
        [DispId(262)]
        public virtual extern AxisVMForces Forces { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(263)]
        public virtual extern AxisVMCalculatedReinforcement CalculatedReinforcement { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
