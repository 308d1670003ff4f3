namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EAnalysisCaseType
    /// </summary>
    [GuidAttribute("1F151BF5-F610-404C-A69E-EF9A1B2868FC")]
    public enum EAnalysisCaseType {

        /// <summary>
        /// actCase = 1
        /// </summary>
        actCase = 1,

        /// <summary>
        /// actEnvelopeMin = 2
        /// </summary>
        actEnvelopeMin = 2,

        /// <summary>
        /// actEnvelopeMax = 3
        /// </summary>
        actEnvelopeMax = 3,

        /// <summary>
        /// actEnvelopeMinMax = 4
        /// </summary>
        actEnvelopeMinMax = 4,

        /// <summary>
        /// actCriticalMin = 5
        /// </summary>
        actCriticalMin = 5,

        /// <summary>
        /// actCriticalMax = 6
        /// </summary>
        actCriticalMax = 6,

        /// <summary>
        /// actCriticalMinMax = 7
        /// </summary>
        actCriticalMinMax = 7,
    }
}
