namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// EColorLegendDirection
    /// </summary>
    [GuidAttribute("4BC15D76-C8AC-49D5-B12D-4F6F69459C67")]
    public enum EColorLegendDirection {
        
        /// <summary>
        /// cld_BlueRed = 1
        /// </summary>
        cld_BlueRed = 1,
        
        /// <summary>
        /// cld_RedBlue = 2
        /// </summary>
        cld_RedBlue = 2,
    }
}
