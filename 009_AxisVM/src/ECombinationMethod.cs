namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// ECombinationMethod
    /// </summary>
    [GuidAttribute("5090271B-5C6D-4E88-9F89-182C2A64274A")]
    public enum ECombinationMethod {

        /// <summary>
        /// cmULS = 0
        /// </summary>
        cmULS,

        /// <summary>
        /// cmULSab = 1
        /// </summary>
        cmULSab,
    }
}
