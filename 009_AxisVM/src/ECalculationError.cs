namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// ECalculationError
    /// </summary>
    [GuidAttribute("C193C682-04B1-4806-A222-E32B114A1775")]
    public enum ECalculationError {

        /// <summary>
        /// ceSE2moduleNotAvailable = -100001
        /// </summary>
        ceSE2moduleNotAvailable = -100001,

        /// <summary>
        /// ceNLpackageNotAvailable = -100002
        /// </summary>
        ceNLpackageNotAvailable = -100002,

        /// <summary>
        /// ceDYNmoduleNotAvailable = -100003
        /// </summary>
        ceDYNmoduleNotAvailable = -100003,

        /// <summary>
        /// ceStoryIDOutOfBounds = -100004
        /// </summary>
        ceStoryIDOutOfBounds = -100004,

        /// <summary>
        /// ceInvalidResultCase = -100005
        /// </summary>
        ceInvalidResultCase = -100005,

        /// <summary>
        /// ceReinfPreConditionError = -100006
        /// </summary>
        ceReinfPreConditionError = -100006,

        /// <summary>
        /// ceNodeIndexOutOfBounds = -100007
        /// </summary>
        ceNodeIndexOutOfBounds = -100007,

        /// <summary>
        /// ceInvalidConstantLoadCase = -100008
        /// </summary>
        ceInvalidConstantLoadCase = -100008,

        /// <summary>
        /// ceConstantLoadCaseEqualsLoadCase = -100009
        /// </summary>
        ceConstantLoadCaseEqualsLoadCase = -100009,

        /// <summary>
        /// ceMultipleImperfections = -100010
        /// </summary>
        ceMultipleImperfections = -100010,
    }
}
