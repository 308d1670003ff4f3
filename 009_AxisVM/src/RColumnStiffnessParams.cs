/*
 * Holds column stiffness settings as a sequential, 8-byte-packed struct: an inline
 * RElementStiffnessParams, an Int32 cross-section id, and two ELongBoolean end-release flags for
 * top and bottom.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("0B158C5E-15BA-4A78-B557-5B41022FB417")]

    public struct RColumnStiffnessParams
    {
        public
    global::AxisVM.RElementStiffnessParams CalcParams;
        public
    System.Int32 CrossSectionID;
        public
    global::AxisVM.ELongBoolean EndReleaseYTop;
        public
    global::AxisVM.ELongBoolean EndReleaseYBottom;
    }
}
