namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// ECalculatioFinishedType
    /// </summary>
    [GuidAttribute("DCEB1F98-68AE-4891-B610-99B2154C3381")]
    public enum ECalculatioFinishedType {

        /// <summary>
        /// cft_OK = 1
        /// </summary>
        cft_OK = 1,

        /// <summary>
        /// cft_Canceled = 2
        /// </summary>
        cft_Canceled = 2,

        /// <summary>
        /// cft_Warning = 3
        /// </summary>
        cft_Warning = 3,

        /// <summary>
        /// cft_Error = 4
        /// </summary>
        cft_Error = 4,
    }
}
