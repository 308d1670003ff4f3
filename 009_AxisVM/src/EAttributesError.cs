namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EAttributesError
    /// </summary>
    [GuidAttribute("CCE3730C-D95B-4C0E-AE12-60B5A87669AE")]
    public enum EAttributesError {

        /// <summary>
        /// atteCannotAddAttribute = -100001
        /// </summary>
        atteCannotAddAttribute = -100001,

        /// <summary>
        /// atteCannotGetAttribute = -100002
        /// </summary>
        atteCannotGetAttribute = -100002,

        /// <summary>
        /// atteInvalidName = -100003
        /// </summary>
        atteInvalidName = -100003,

        /// <summary>
        /// atteInvalidOrEmptyItemData = -100004
        /// </summary>
        atteInvalidOrEmptyItemData = -100004,

        /// <summary>
        /// atteAttributeNotFound = -100005
        /// </summary>
        atteAttributeNotFound = -100005,

        /// <summary>
        /// atteNameAlreadyExists = -100006
        /// </summary>
        atteNameAlreadyExists = -100006,

        /// <summary>
        /// atteCannotDeleteAttribute = -100007
        /// </summary>
        atteCannotDeleteAttribute = -100007,

        /// <summary>
        /// atteCannotSetAttribute = -100008
        /// </summary>
        atteCannotSetAttribute = -100008,

        /// <summary>
        /// atteInvalidOrEmptyItemIndexes = -100009
        /// </summary>
        atteInvalidOrEmptyItemIndexes = -100009,

        /// <summary>
        /// atteItemIndexOutOfBounds = -100010
        /// </summary>
        atteItemIndexOutOfBounds = -100010,

        /// <summary>
        /// atteAttributeSizeMustMatch = -100011
        /// </summary>
        atteAttributeSizeMustMatch = -100011,

        /// <summary>
        /// atteItemsDataMustContainAllItems = -100012
        /// </summary>
        atteItemsDataMustContainAllItems = -100012,

    }
}
