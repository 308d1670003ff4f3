namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// EActualReinforcementError
    /// </summary>
    [GuidAttribute("224F68D6-F1FC-4A51-B79F-F7C1DE35CCE9")]
    public enum EActualReinforcementError {

        /// <summary>
        /// areCOMError = -100001
        /// </summary>
        areCOMError = -100001,

        /// <summary>
        /// areDomainIdOutOfBounds = -100002
        /// </summary>
        areDomainIdOutOfBounds = -100002,

        /// <summary>
        /// areErrorAddingPolygonReinforcement = -100003
        /// </summary>
        areErrorAddingPolygonReinforcement = -100003,

        /// <summary>
        /// areDomainReinforcementNotFound = -100004
        /// </summary>
        areDomainReinforcementNotFound = -100004,

        /// <summary>
        /// areSurfaceIdOutOfBounds = -100005
        /// </summary>
        areSurfaceIdOutOfBounds = -100005,

        /// <summary>
        /// areSurfaceVertexIndexOutOfBounds = -100006
        /// </summary>
        areSurfaceVertexIndexOutOfBounds = -100006,

        /// <summary>
        /// areDiameterIsInvalid = -100007
        /// </summary>
        areDiameterIsInvalid = -100007,

        /// <summary>
        /// areSpacingIsInvalid = -100008
        /// </summary>
        areSpacingIsInvalid = -100008,

        /// <summary>
        /// areCoverIsInvalid = -100009
        /// </summary>
        areCoverIsInvalid = -100009,

        /// <summary>
        /// areReinfParamMissing = -100010
        /// </summary>
        areReinfParamMissing = -100010,
    }
}
