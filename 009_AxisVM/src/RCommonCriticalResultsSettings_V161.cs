/*
 * Has the same three fields as RCommonCriticalResultsSettings, plus SemiAutoSLS appended, with
 * 4-byte packing. RCommonDisplayParameters_V161 embeds this struct by value in its first field.
 */
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for critical results settings
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 4)]
    [GuidAttribute("2B9F208B-3912-400E-B677-45D692A8E800")]

    public struct RCommonCriticalResultsSettings_V161
    {
        public
    global::AxisVM.ELongBoolean InvestigateAllCombos;
        public
    global::AxisVM.ECriticalCombinationFormula CritComboFormula;
        public
    global::AxisVM.ECombinationMethod InPersistentAndTransientDesignSituations;
        /// <summary>
        /// Appended last, so the three preceding fields keep their offsets.
        /// </summary>
        public
    global::AxisVM.ECombinationType SemiAutoSLS;
    }
}
