namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ECompositeInnerCSalign
    /// </summary>
    [GuidAttribute("FA29D8FC-FD78-46BC-AA01-776FAD974F12")]
    public enum ECompositeInnerCSalign {
        
        /// <summary>
        /// cicsa_CentreGravity = 0
        /// </summary>
        cicsa_CentreGravity,
        
        /// <summary>
        /// cicsa_Centre = 1
        /// </summary>
        cicsa_Centre,
    }
}
