namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ECoatingTolerance
    /// </summary>
    [GuidAttribute("5E5BBC51-7A56-491B-B1C7-E7885DF77551")]
    public enum ECoatingTolerance {
        
        /// <summary>
        /// ctNormal = 0
        /// </summary>
        ctNormal,
        
        /// <summary>
        /// ctSpecial = 1
        /// </summary>
        ctSpecial,
    }
}
