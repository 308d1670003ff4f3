namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// ECapacityCurveType
    /// </summary>
    [GuidAttribute("BB6D0546-9229-4E8F-9840-C07218BAD97A")]
    public enum ECapacityCurveType {

        /// <summary>
        /// cctImportantCharacteristics = 0
        /// </summary>
        cctImportantCharacteristics,

        /// <summary>
        /// cctMDOF = 1
        /// </summary>
        cctMDOF,

        /// <summary>
        /// cctSDOF = 2
        /// </summary>
        cctSDOF,

        /// <summary>
        /// cctEquivalentBilinear = 3
        /// </summary>
        cctEquivalentBilinear,

        /// <summary>
        /// cctElasticADRS = 4
        /// </summary>
        cctElasticADRS,

        /// <summary>
        /// cctInelasticADRS = 5
        /// </summary>
        cctInelasticADRS,

        /// <summary>
        /// cctBilinearAD = 6
        /// </summary>
        cctBilinearAD,

        /// <summary>
        /// cctSDOFinADSpace = 7
        /// </summary>
        cctSDOFinADSpace,

        /// <summary>
        /// cctInitialPeriod = 8
        /// </summary>
        cctInitialPeriod,
    }
}
