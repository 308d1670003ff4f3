namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// EBackgroundColour
    /// </summary>
    [GuidAttribute("123B4CA8-8D20-4DFC-9508-2D8F94A8C7FF")]
    public enum EBackgroundColour {
        
        /// <summary>
        /// bcWhite = 0
        /// </summary>
        bcWhite,
        
        /// <summary>
        /// bcBlack = 1
        /// </summary>
        bcBlack,
        
        /// <summary>
        /// bcLightGrey = 2
        /// </summary>
        bcLightGrey,
        
        /// <summary>
        /// bcDarkGrey = 3
        /// </summary>
        bcDarkGrey,
    }
}
