namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// EConcreteCompressionStrutAngle
    /// </summary>
    [GuidAttribute("60ACD04C-70E2-4D6A-96BC-0934B468EA6E")]
    public enum EConcreteCompressionStrutAngle {
        
        /// <summary>
        /// ccsa45 = 0
        /// </summary>
        ccsa45,
        
        /// <summary>
        /// ccsaVariable = 1
        /// </summary>
        ccsaVariable,
        
        /// <summary>
        /// ccsaCustom = 2
        /// </summary>
        ccsaCustom,
    }
}
