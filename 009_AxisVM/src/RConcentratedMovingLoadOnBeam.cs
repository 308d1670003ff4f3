/*
 * Describes one concentrated moving load on a beam: a coordinate-system enum, a position double,
 * then three forces and three moments as doubles. RConcentratedMovingLoadOnBeam_V181 begins with
 * these same eight fields in the same order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("9FF478C3-794B-41E3-ACD5-89DA635A65DB")]

    public struct RConcentratedMovingLoadOnBeam
    {
        public
    global::AxisVM.ESystem SystemGL;
        public
    System.Double Position;
        public
    System.Double Fx;
        public
    System.Double Fy;
        public
    System.Double Fz;
        public
    System.Double Mx;
        public
    System.Double My;
        public
    System.Double Mz;
    }
}
