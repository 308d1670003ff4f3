namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EAutoExcentricityType
    /// </summary>
    [GuidAttribute("AFED8650-552C-49CD-BDDF-D9505DDB5A9E")]
    public enum EAutoExcentricityType {

        /// <summary>
        /// aetCustom = 0
        /// </summary>
        aetCustom,

        /// <summary>
        /// aetTop = 1
        /// </summary>
        aetTop,

        /// <summary>
        /// aetMid = 2
        /// </summary>
        aetMid,

        /// <summary>
        /// aetBottom = 3
        /// </summary>
        aetBottom,
    }
}
