/*
 * Stores five doubles, h, b, tw, tf and R, at offsets 0 through 32, followed by the
 * ECrossSectionProcess enum at offset 40.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("AE97C9F8-D676-456A-BB0B-29D0B02F74B2")]

    public struct RCrossSection2IX
    {
        public
    System.Double h;
        public
    System.Double b;
        public
    System.Double tw;
        public
    System.Double tf;
        public
    System.Double R;
        public
    global::AxisVM.ECrossSectionProcess Process;
    }
}
