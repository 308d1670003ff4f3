using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// HSQA extends this layout with C appended last; keep the shared six fields in the same order
	/// in both.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("31C4B442-673F-4D29-B27C-3CB367A53A76")]

    public struct RCrossSectionHSQ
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
    }
}
