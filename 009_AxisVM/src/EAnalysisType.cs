namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EAnalysisType
    /// </summary>
    [GuidAttribute("09682B81-8E26-4572-AC16-E6D0F1C45251")]
    public enum EAnalysisType {

        /// <summary>
        /// atLinearStatic = 0
        /// </summary>
        atLinearStatic,

        /// <summary>
        /// atNonLinearStatic = 1
        /// </summary>
        atNonLinearStatic,

        /// <summary>
        /// atLinearVibration = 2
        /// </summary>
        atLinearVibration,

        /// <summary>
        /// atNonLinearVibration = 3
        /// </summary>
        atNonLinearVibration,

        /// <summary>
        /// atBuckling = 4
        /// </summary>
        atBuckling,

        /// <summary>
        /// atDynamic = 5
        /// </summary>
        atDynamic,

        /// <summary>
        /// atNone = 6
        /// </summary>
        atNone,
    }
}
