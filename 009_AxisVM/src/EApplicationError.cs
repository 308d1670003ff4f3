namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EApplicationError
    /// </summary>
    [GuidAttribute("ECCA2B65-71B5-421F-A54C-6DDAD941E80A")]
    public enum EApplicationError {

        /// <summary>
        /// appeUnknownUnitSystem = -100001
        /// </summary>
        appeUnknownUnitSystem = -100001,
    }
}
