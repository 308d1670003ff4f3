using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// company logo parameters for protocol settings
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("35B53588-B814-46B4-AFCF-F3CA2DC9D410")]

    public struct RCompanyLogoParameters
    {
        /// <summary>
        /// show the company logo in the header
        /// </summary>
        public
    global::AxisVM.ELongBoolean ShowInHeader;
        /// <summary>
        /// position of the company logo in the header
        /// </summary>
        public
    global::AxisVM.ECompanyLogoPosition HeaderPosition;
        /// <summary>
        /// size option of the company logo in the header
        /// </summary>
        public
    global::AxisVM.ECompanyLogoSizeOption HeaderSizeOption;
        /// <summary>
        /// size value of the company logo in the header in cm
        /// </summary>
        public
    System.Double HeaderSize;
        /// <summary>
        /// show the company logo on the cover page
        /// </summary>
        public
    global::AxisVM.ELongBoolean ShowOnCover;
        /// <summary>
        /// alignment of the company logo on the cover page
        /// </summary>
        public
    global::AxisVM.EGeneralAlignmentHorizontal CoverAlignment;
        /// <summary>
        /// top margin of the company logo on the cover page in cm
        /// </summary>
        public
    System.Double TopMargin;
        /// <summary>
        /// spacing after the company logo on the cover page in cm
        /// </summary>
        public
    System.Double SpacingAfter;
        /// <summary>
        /// size option of the company logo on the Cover
        /// </summary>
        public
    global::AxisVM.ECompanyLogoSizeOption CoverSizeOption;
        /// <summary>
        /// size of the company logo on the Cover in cm
        /// </summary>
        public
    System.Double CoverSize;
    }
}
