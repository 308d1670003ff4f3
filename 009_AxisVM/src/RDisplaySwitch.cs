/*
 * Groups four ELongBoolean display toggles, Parts, NonVisiblePartsGreyed, Guidlines and
 * StructuralGrid, in declared order with 4-byte packing.
 */
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 4)]
    [GuidAttribute("1A79D64F-12F9-4DC5-8A2C-23A70DBFF5F5")]

    public struct RDisplaySwitch
    {
        public
    global::AxisVM.ELongBoolean Parts;
        public
    global::AxisVM.ELongBoolean NonVisiblePartsGreyed;
        public
    global::AxisVM.ELongBoolean Guidlines;
        public
    global::AxisVM.ELongBoolean StructuralGrid;
    }
}
