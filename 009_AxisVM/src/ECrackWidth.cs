namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// ECrackWidth
    /// </summary>
    [GuidAttribute("202FFCA0-03B5-490C-B255-FE09877CBC4F")]
    public enum ECrackWidth {

        /// <summary>
        /// cwBottom = 0
        /// </summary>
        cwBottom,

        /// <summary>
        /// cwTop = 1
        /// </summary>
        cwTop,
    }
}
