using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// Field order matches RCrossSectionSFB exactly; the two share the same layout and should
	/// change together.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("EF4DFDAC-A9EE-499D-A3D6-5CA215E2E3A0")]

    public struct RCrossSectionIFB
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
        /// b2 and v2 sit between R and Process; the enum must stay last to keep its offset.
        /// </summary>
        public
    System.Double b2;
        public
    System.Double v2;
        public
    global::AxisVM.ECrossSectionProcess Process;
    }
}
