namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ECalculatedReinforcementError
    /// </summary>
    [GuidAttribute("2B4D712C-D8B5-4B25-AF64-7BF445453D12")]
    public enum ECalculatedReinforcementError {
        
        /// <summary>
        /// creCOMError = -100001
        /// </summary>
        creCOMError = -100001,
        
        /// <summary>
        /// creLoadCaseIdIndexOutOfBounds = -100002
        /// </summary>
        creLoadCaseIdIndexOutOfBounds = -100002,
        
        /// <summary>
        /// creLoadCombinationIdIndexOutOfBounds = -100003
        /// </summary>
        creLoadCombinationIdIndexOutOfBounds = -100003,
        
        /// <summary>
        /// creInvalidAnalysisType = -100004
        /// </summary>
        creInvalidAnalysisType = -100004,
        
        /// <summary>
        /// creCombinationTypeNotValidForCurrentNationalDesignCode = -100005
        /// </summary>
        creCombinationTypeNotValidForCurrentNationalDesignCode = -100005,
        
        /// <summary>
        /// creInvalidCombinationOfLoadCaseAndLoadLevel = -100006
        /// </summary>
        creInvalidCombinationOfLoadCaseAndLoadLevel = -100006,
        
        /// <summary>
        /// creInvalidCombinationOfLoadCombinationAndLoadLevel = -100007
        /// </summary>
        creInvalidCombinationOfLoadCombinationAndLoadLevel = -100007,
        
        /// <summary>
        /// creNotValidLoadCaseInActualStage = -100008
        /// </summary>
        creNotValidLoadCaseInActualStage = -100008,
        
        /// <summary>
        /// creNotValidLoadCombinationInActualStage = -100009
        /// </summary>
        creNotValidLoadCombinationInActualStage = -100009,
        
        /// <summary>
        /// creNotValidEnvelopeUIDInActualStage = -100010
        /// </summary>
        creNotValidEnvelopeUIDInActualStage = -100010,
        
        /// <summary>
        /// creNotValidCriticalCombinationInActualStage = -100011
        /// </summary>
        creNotValidCriticalCombinationInActualStage = -100011,
        
        /// <summary>
        /// creNoResultsInStages = -100012
        /// </summary>
        creNoResultsInStages = -100012,
        
        /// <summary>
        /// creNoStages = -100013
        /// </summary>
        creNoStages = -100013,
        
        /// <summary>
        /// creNoReinforcementParameters = -100014
        /// </summary>
        creNoReinforcementParameters = -100014,
    }
}
