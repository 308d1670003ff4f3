namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ECompanyLogoSizeOption
    /// </summary>
    [GuidAttribute("54CE739E-13FD-4BD9-8B3D-B3DF92C08D4F")]
    public enum ECompanyLogoSizeOption {
        
        /// <summary>
        /// clsoAuto = 0
        /// </summary>
        clsoAuto,
        
        /// <summary>
        /// clsoWidth = 1
        /// </summary>
        clsoWidth,
        
        /// <summary>
        /// clsoHeight = 2
        /// </summary>
        clsoHeight,
    }
}
