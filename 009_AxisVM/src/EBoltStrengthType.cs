namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EBoltStrengthType
    /// </summary>
    [GuidAttribute("E0330771-E230-44EB-8E6A-61B612D56E25")]
    public enum EBoltStrengthType {

        /// <summary>
        /// bst46 = 0
        /// </summary>
        bst46,

        /// <summary>
        /// bst48 = 1
        /// </summary>
        bst48,

        /// <summary>
        /// bst56 = 2
        /// </summary>
        bst56,

        /// <summary>
        /// bst58 = 3
        /// </summary>
        bst58,

        /// <summary>
        /// bst68 = 4
        /// </summary>
        bst68,

        /// <summary>
        /// bst88 = 5
        /// </summary>
        bst88,

        /// <summary>
        /// bst109 = 6
        /// </summary>
        bst109,
    }
}
