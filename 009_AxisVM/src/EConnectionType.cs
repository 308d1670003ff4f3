namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EConnectionType
    /// </summary>
    [GuidAttribute("56F15015-3BD3-4258-B0BC-6A6B5DDFDAE3")]
    public enum EConnectionType {

        /// <summary>
        /// ctNone = 0
        /// </summary>
        ctNone,

        /// <summary>
        /// ctType1 = 1
        /// </summary>
        ctType1,

        /// <summary>
        /// ctType2 = 2
        /// </summary>
        ctType2,

        /// <summary>
        /// ctType3 = 3
        /// </summary>
        ctType3,

        /// <summary>
        /// ctType4 = 4
        /// </summary>
        ctType4,
    }
}
