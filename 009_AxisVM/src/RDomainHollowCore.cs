/*
 * Holds domain hollow-core settings: a direction, the double d, an inline RPoint3d origin, a
 * hole-type enum, and the doubles fi, b and h, in sequential 8-byte-packed order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("823C2B97-4BE6-4987-931D-5231928C3688")]

    public struct RDomainHollowCore
    {
        public
    global::AxisVM.EXYDirection Direction;
        public
    System.Double d;
        public
    global::AxisVM.RPoint3d Origin;
        public
    global::AxisVM.EHollowHoleType HoleType;
        public
    System.Double fi;
        public
    System.Double b;
        public
    System.Double h;
    }
}
