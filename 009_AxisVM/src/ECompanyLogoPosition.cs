namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// ECompanyLogoPosition
    /// </summary>
    [GuidAttribute("8A7EE7D4-ACE0-4E96-AE3F-7139FABE9C3E")]
    public enum ECompanyLogoPosition {

        /// <summary>
        /// clpNoLogo = 0
        /// </summary>
        clpNoLogo,

        /// <summary>
        /// clpLeft = 1
        /// </summary>
        clpLeft,

        /// <summary>
        /// clpRight = 2
        /// </summary>
        clpRight,

        /// <summary>
        /// clpTopLeft = 3
        /// </summary>
        clpTopLeft,

        /// <summary>
        /// clpTopCenter = 4
        /// </summary>
        clpTopCenter,

        /// <summary>
        /// clpTopRight = 5
        /// </summary>
        clpTopRight,
    }
}
