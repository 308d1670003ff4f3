namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EArchitecturalLineElementType
    /// </summary>
    [GuidAttribute("7061C33F-003D-4812-AFC6-4158A8F13DAE")]
    public enum EArchitecturalLineElementType {

        /// <summary>
        /// aletColumn = 0
        /// </summary>
        aletColumn,

        /// <summary>
        /// aletBeam = 1
        /// </summary>
        aletBeam,

        /// <summary>
        /// aletDiagonal = 2
        /// </summary>
        aletDiagonal,
    }
}
