using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for display common parameters
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("57E4561F-3532-44AD-9716-27E327822C3A")]

    public struct RCommonDisplayParameters_V161
    {
        /// <summary>
        /// Embeds the _V161 settings, which are one field longer, so every field below sits at a
        /// different offset than in RCommonDisplayParameters.
        /// </summary>
        public
    global::AxisVM.RCommonCriticalResultsSettings_V161 CriticalResSettings;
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
        /// Offset differs from the non-versioned display struct because the embedded settings above
        /// are larger.
        /// </summary>
        public
    global::AxisVM.RMiscellaneousSettings MiscelSettings;
    }
}
