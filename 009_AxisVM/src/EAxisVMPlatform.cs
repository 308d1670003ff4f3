namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EAxisVMPlatform
    /// </summary>
    [GuidAttribute("A15F946C-922D-4B3E-A0F9-8CCE5E2CB584")]
    public enum EAxisVMPlatform {

        /// <summary>
        /// avmp32 = 0
        /// </summary>
        avmp32,

        /// <summary>
        /// avmp64 = 1
        /// </summary>
        avmp64,
    }
}
