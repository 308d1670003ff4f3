namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EApplicationClose
    /// </summary>
    [GuidAttribute("AC3084A2-D358-4B7C-998C-9935BB73955F")]
    public enum EApplicationClose {

        /// <summary>
        /// acEnableShowWarning = 0
        /// </summary>
        acEnableShowWarning,

        /// <summary>
        /// acEnableNoWarning = 1
        /// </summary>
        acEnableNoWarning,

        /// <summary>
        /// acDisable = 2
        /// </summary>
        acDisable,
    }
}
