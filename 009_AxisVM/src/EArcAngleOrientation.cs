namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EArcAngleOrientation
    /// </summary>
    [GuidAttribute("7621EDF3-7C02-4A8D-9861-A5778F96D41B")]
    public enum EArcAngleOrientation {

        /// <summary>
        /// oClockwise = 0
        /// </summary>
        oClockwise,

        /// <summary>
        /// oCounterClockwise = 1
        /// </summary>
        oCounterClockwise,
    }
}
