using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// Same field layout as RCrossSectionIFB; keep both in step.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("C830B940-8434-4AFC-A789-50E14CCEB19B")]

    public struct RCrossSectionSFB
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
    System.Double tw;
        /// <summary>
        /// flange thickness
        /// </summary>
        public
    System.Double tf;
        /// <summary>
        /// rounding radius
        /// </summary>
        public
    System.Double R;
        /// <summary>
        /// b2 and v2 follow R; Process stays the final field.
        /// </summary>
        public
    System.Double b2;
        public
    System.Double v2;
        public
    global::AxisVM.ECrossSectionProcess Process;
    }
}
