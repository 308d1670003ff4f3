namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ECalculationUserInteraction
    /// </summary>
    [GuidAttribute("60E7F260-3F09-40CA-985A-083B4EE787EA")]
    public enum ECalculationUserInteraction {
        
        /// <summary>
        /// cuiUserInteraction = 0
        /// </summary>
        cuiUserInteraction,
        
        /// <summary>
        /// cuiNoUserInteractionWithAutoCorrect = 1
        /// </summary>
        cuiNoUserInteractionWithAutoCorrect,
        
        /// <summary>
        /// cuiNoUserInteractionWithoutAutoCorrect = 2
        /// </summary>
        cuiNoUserInteractionWithoutAutoCorrect,
        
        /// <summary>
        /// cuiNoUserInteractionWithAutoCorrectNoShow = 3
        /// </summary>
        cuiNoUserInteractionWithAutoCorrectNoShow,
        
        /// <summary>
        /// cuiNoUserInteractionWithoutAutoCorrectNoShow = 4
        /// </summary>
        cuiNoUserInteractionWithoutAutoCorrectNoShow,
    }
}
