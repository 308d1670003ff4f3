/*
 * Embeds three REdgeConnectionForceValues by value, so ecfSection1, ecfSection2 and ecfSection3
 * start at offsets 0, 48 and 96 in a 144-byte struct.
 */
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("1473BCCF-C83F-476F-994E-AB01EC9DB4D7")]

    public struct REdgeConnectionForces
    {
        public
    global::AxisVM.REdgeConnectionForceValues ecfSection1;
        public
    global::AxisVM.REdgeConnectionForceValues ecfSection2;
        public
    global::AxisVM.REdgeConnectionForceValues ecfSection3;
    }
}
