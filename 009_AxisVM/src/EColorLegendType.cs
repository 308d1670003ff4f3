namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// EColorLegendType
    /// </summary>
    [GuidAttribute("FFCEEC86-3FEB-4D98-8D00-AB17354D55D2")]
    public enum EColorLegendType {
        
        /// <summary>
        /// clt_AutoFull = 1
        /// </summary>
        clt_AutoFull = 1,
        
        /// <summary>
        /// clt_AutoPart = 2
        /// </summary>
        clt_AutoPart = 2,
        
        /// <summary>
        /// clt_Manual = 3
        /// </summary>
        clt_Manual = 3,
        
        /// <summary>
        /// clt_MinMaxFull = 4
        /// </summary>
        clt_MinMaxFull = 4,
        
        /// <summary>
        /// clt_MinMaxPart = 5
        /// </summary>
        clt_MinMaxPart = 5,
    }
}
