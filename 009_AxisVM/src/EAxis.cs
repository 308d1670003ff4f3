namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// EAxis
    /// </summary>
    [GuidAttribute("50ED2604-4802-4BE7-BBD1-8EFA80343937")]
    public enum EAxis {
        
        /// <summary>
        /// aX = 0
        /// </summary>
        aX,
        
        /// <summary>
        /// aY = 1
        /// </summary>
        aY,
        
        /// <summary>
        /// aZ = 2
        /// </summary>
        aZ,
        
        /// <summary>
        /// aXX = 3
        /// </summary>
        aXX,
        
        /// <summary>
        /// aYY = 4
        /// </summary>
        aYY,
        
        /// <summary>
        /// aZZ = 5
        /// </summary>
        aZZ,
    }
}
