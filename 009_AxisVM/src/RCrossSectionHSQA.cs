using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// Same six leading fields as RCrossSectionHSQ, with C added at the end.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("06686FD3-9F72-4A57-B4ED-C77D2216BC9E")]

    public struct RCrossSectionHSQA
    {
        /// <summary>
        /// height
        /// </summary>
        public
    System.Double h;
        /// <summary>
        /// width
        /// </summary>
        public
    System.Double b;
        /// <summary>
        /// web thickness
        /// </summary>
        public
    System.Double b1;
        /// <summary>
        /// web thickness
        /// </summary>
        public
    System.Double tw;
        /// <summary>
        /// suspended plate thickness
        /// </summary>
        public
    System.Double tf1;
        /// <summary>
        /// flange thickness
        /// </summary>
        public
    System.Double tf;
        /// <summary>
        /// rib width
        /// </summary>
        public
    System.Double C;
    }
}
