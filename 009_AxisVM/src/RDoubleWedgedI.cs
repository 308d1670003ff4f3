/*
 * Places the ECrossSectionProcess enum first, unlike RCrossSection2IX and RDoubleLClosed, where it
 * comes last. Three groups of h, b, tw and tf doubles, suffixed 1, 2 and 3, follow it, so all
 * fourteen fields are read in exactly this order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("7B4BCD84-CA5F-401D-BF4C-A6A89662EBCD")]

    public struct RDoubleWedgedI
    {
        /// <summary>
        /// Hot rolled or welded or both
        /// </summary>
        public
    global::AxisVM.ECrossSectionProcess Process;
        public
    System.Double h1;
        public
    System.Double b1;
        public
    System.Double tw1;
        public
    System.Double tf1;
        /// <summary>
        /// R sits between the first and second groups and has no numbered counterpart.
        /// </summary>
        public
    System.Double R;
        public
    System.Double h2;
        public
    System.Double b2;
        public
    System.Double tw2;
        public
    System.Double tf2;
        public
    System.Double h3;
        public
    System.Double b3;
        public
    System.Double tw3;
        public
    System.Double tf3;
    }
}
