namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EActualReinforcementType
    /// </summary>
    [GuidAttribute("8483C880-6C08-4446-B87D-8FC5A26F7A7E")]
    public enum EActualReinforcementType {

        /// <summary>
        /// artDomain = 0
        /// </summary>
        artDomain,

        /// <summary>
        /// artPolygon = 1
        /// </summary>
        artPolygon,
    }
}
