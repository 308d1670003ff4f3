namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EAccelerationError
    /// </summary>
    [GuidAttribute("16AFA24D-FC0B-4A23-8CFE-48FE9DA5B92A")]
    public enum EAccelerationError {

        /// <summary>
        /// aeLoadCaseIdIndexOutOfBounds = -100001
        /// </summary>
        aeLoadCaseIdIndexOutOfBounds = -100001,

        /// <summary>
        /// aeInvalidCombinationOfLoadCaseAndTimeStep = -100002
        /// </summary>
        aeInvalidCombinationOfLoadCaseAndTimeStep = -100002,

        /// <summary>
        /// aeInvalidAnalysisType = -100003
        /// </summary>
        aeInvalidAnalysisType = -100003,

        /// <summary>
        /// aeLoadCombinationHasNoDynamicResult = -100004
        /// </summary>
        aeLoadCombinationHasNoDynamicResult = -100004,
    }
}
