/*
 * Stores six doubles, h, b, tw, tf, R and a, at offsets 0 through 40, followed by the
 * ECrossSectionProcess enum at offset 48.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("0B039AC7-7B7C-4F25-AF14-29EA8174A8B1")]

    public struct RDoubleLClosed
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
    System.Double a;
        public
    global::AxisVM.ECrossSectionProcess Process;
    }
}
