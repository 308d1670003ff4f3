namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EActualReinforcementLabelType
    /// </summary>
    [GuidAttribute("D760C9B5-369C-4C20-A186-61FBD9826A4A")]
    public enum EActualReinforcementLabelType {

        /// <summary>
        /// arltRebarsAndReinfValues = 0
        /// </summary>
        arltRebarsAndReinfValues,

        /// <summary>
        /// arltRebarsAndQuantity = 1
        /// </summary>
        arltRebarsAndQuantity,
    }
}
