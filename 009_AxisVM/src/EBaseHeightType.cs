namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EBaseHeightType
    /// </summary>
    [GuidAttribute("C5360AA6-2D5B-4F48-96F5-24A549E62ECF")]
    public enum EBaseHeightType {

        /// <summary>
        /// bhtLowest = 0
        /// </summary>
        bhtLowest,

        /// <summary>
        /// bhtCustom = 1
        /// </summary>
        bhtCustom,
    }
}
