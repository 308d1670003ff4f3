namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// EColour
    /// </summary>
    [GuidAttribute("29D887A3-2230-45CE-9E5D-42375C30A7F9")]
    public enum EColour {
        
        /// <summary>
        /// cColourByMaterial = -1
        /// </summary>
        cColourByMaterial = -1,
    }
}
