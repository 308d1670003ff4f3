namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EArchitectElemType
    /// </summary>
    [GuidAttribute("0F17F897-6B8E-4864-9423-4ED59D01390C")]
    public enum EArchitectElemType {

        /// <summary>
        /// aetAuto = 0
        /// </summary>
        aetAuto,

        /// <summary>
        /// aetColumn = 1
        /// </summary>
        aetColumn,

        /// <summary>
        /// aetBeam = 2
        /// </summary>
        aetBeam,

        /// <summary>
        /// aetWall = 3
        /// </summary>
        aetWall,

        /// <summary>
        /// aetSlab = 4
        /// </summary>
        aetSlab,
    }
}
