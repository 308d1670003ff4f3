/*
 * Holds an all-combinations flag and two combination enums with 4-byte packing.
 * RCommonDisplayParameters embeds this struct by value as its first field, so its size sets the
 * offset of CutMomentPeaks.
 */
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for critical results settings
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 4)]
    [GuidAttribute("346573CD-229A-46E3-8BED-7FF971C970A5")]

    public struct RCommonCriticalResultsSettings
    {
        public
    global::AxisVM.ELongBoolean InvestigateAllCombos;
        public
    global::AxisVM.ECriticalCombinationFormula CritComboFormula;
        public
    global::AxisVM.ECombinationMethod InPersistentAndTransientDesignSituations;
    }
}
