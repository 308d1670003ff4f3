namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EColumnRebarsError
    /// </summary>
    [GuidAttribute("8F94A201-0B8D-403E-88C9-1D3DC892668E")]
    public enum EColumnRebarsError {

        /// <summary>
        /// crbeInvalidCrossSectionId = -100001
        /// </summary>
        crbeInvalidCrossSectionId = -100001,

        /// <summary>
        /// crbeArrayLengthMismatch = -100002
        /// </summary>
        crbeArrayLengthMismatch = -100002,

        /// <summary>
        /// crbeInvalidParameter = -100003
        /// </summary>
        crbeInvalidParameter = -100003,
    }
}
