namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EAcceleration
    /// </summary>
    [GuidAttribute("6B7AC7E4-1D67-413D-8AE1-EDC0BB97B5E5")]
    public enum EAcceleration {

        /// <summary>
        /// acX = 0
        /// </summary>
        acX,

        /// <summary>
        /// acY = 1
        /// </summary>
        acY,

        /// <summary>
        /// acZ = 2
        /// </summary>
        acZ,

        /// <summary>
        /// acXX = 3
        /// </summary>
        acXX,

        /// <summary>
        /// acYY = 4
        /// </summary>
        acYY,

        /// <summary>
        /// acZZ = 5
        /// </summary>
        acZZ,

        /// <summary>
        /// acR = 6
        /// </summary>
        acR,

        /// <summary>
        /// acRR = 7
        /// </summary>
        acRR,
    }
}
