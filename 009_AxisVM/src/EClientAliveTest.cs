namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// EClientAliveTest
    /// </summary>
    [GuidAttribute("7649185A-BCAC-415C-8EFD-064D8195D135")]
    public enum EClientAliveTest {
        
        /// <summary>
        /// catNone = 0
        /// </summary>
        catNone,
        
        /// <summary>
        /// catShowWarning = 1
        /// </summary>
        catShowWarning,
        
        /// <summary>
        /// catExitApplication = 2
        /// </summary>
        catExitApplication,
    }
}
