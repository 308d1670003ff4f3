namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// EAttachmentsError
    /// </summary>
    [GuidAttribute("7F5382D5-915E-404A-87EF-A9EEBBB19D64")]
    public enum EAttachmentsError {

        /// <summary>
        /// attaeCannotAddAttachment = -100001
        /// </summary>
        attaeCannotAddAttachment = -100001,

        /// <summary>
        /// attaeCannotGetAttachment = -100002
        /// </summary>
        attaeCannotGetAttachment = -100002,

        /// <summary>
        /// attaeInvalidName = -100003
        /// </summary>
        attaeInvalidName = -100003,

        /// <summary>
        /// attaeInvalidOrEmptyItemData = -100004
        /// </summary>
        attaeInvalidOrEmptyItemData = -100004,

        /// <summary>
        /// attaeAttachmentNotFound = -100005
        /// </summary>
        attaeAttachmentNotFound = -100005,

        /// <summary>
        /// attaeItemIndexOutOfBounds = -100006
        /// </summary>
        attaeItemIndexOutOfBounds = -100006,

        /// <summary>
        /// attaeCannotDeleteAttachment = -100007
        /// </summary>
        attaeCannotDeleteAttachment = -100007,

        /// <summary>
        /// attaeItemHasNoAttachment = -100008
        /// </summary>
        attaeItemHasNoAttachment = -100008,

        /// <summary>
        /// attaeInvalidOrEmptyItemIndexes = -100009
        /// </summary>
        attaeInvalidOrEmptyItemIndexes = -100009,
    }
}
