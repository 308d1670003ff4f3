using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for display common parameters
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("97306DCE-0113-4291-8978-9658A58D4DD3")]

    public struct RCommonDisplayParameters
    {
        /// <summary>
        /// Embeds the non-versioned critical results settings by value; the _V161 display struct
        /// differs only in embedding the _V161 variant.
        /// </summary>
        public
    global::AxisVM.RCommonCriticalResultsSettings CriticalResSettings;
        /// <summary>
        /// value of the flag
        /// </summary>
        public
    global::AxisVM.ELongBoolean CutMomentPeaks;
        /// <summary>
        /// value of the flag
        /// </summary>
        public
    global::AxisVM.ELongBoolean DrawInPlane;
        /// <summary>
        /// Follows the two flags; its offset depends on the size of CriticalResSettings above.
        /// </summary>
        public
    global::AxisVM.RMiscellaneousSettings MiscelSettings;
    }
}
