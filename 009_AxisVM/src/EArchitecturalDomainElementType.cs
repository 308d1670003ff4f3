namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EArchitecturalDomainElementType
    /// </summary>
    [GuidAttribute("FD54A514-1D97-4D0A-A5E6-ECEE9184296D")]
    public enum EArchitecturalDomainElementType {

        /// <summary>
        /// adetWall = 0
        /// </summary>
        adetWall,

        /// <summary>
        /// adetSlab = 1
        /// </summary>
        adetSlab,

        /// <summary>
        /// adetRamp = 2
        /// </summary>
        adetRamp,
    }
}
