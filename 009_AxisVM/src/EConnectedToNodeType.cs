namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EConnectedToNodeType
    /// </summary>
    [GuidAttribute("7E3BA845-9C78-4DB3-BACD-E90678A1114C")]
    public enum EConnectedToNodeType {

        /// <summary>
        /// ctntAll = 1
        /// </summary>
        ctntAll = 1,

        /// <summary>
        /// ctntSelected = 2
        /// </summary>
        ctntSelected = 2,

        /// <summary>
        /// ctntVisible = 3
        /// </summary>
        ctntVisible = 3,
    }
}
