namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EBeamRibDistributionType
    /// </summary>
    [GuidAttribute("6C7BD719-8BE6-4CF9-BA35-C26B1ADD27F8")]
    public enum EBeamRibDistributionType {

        /// <summary>
        /// brdtLength = 0
        /// </summary>
        brdtLength,

        /// <summary>
        /// brdtProjected = 1
        /// </summary>
        brdtProjected,
    }
}
