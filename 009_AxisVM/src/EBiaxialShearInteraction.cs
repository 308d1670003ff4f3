namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// EBiaxialShearInteraction
    /// </summary>
    [GuidAttribute("3587C98C-DCEC-4C33-BC01-4F135C352234")]
    public enum EBiaxialShearInteraction {
        
        /// <summary>
        /// bsiDisabled = 0
        /// </summary>
        bsiDisabled,
        
        /// <summary>
        /// bsiLinear = 1
        /// </summary>
        bsiLinear,
        
        /// <summary>
        /// bsiQuadratic = 2
        /// </summary>
        bsiQuadratic,
    }
}
