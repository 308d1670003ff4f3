/*
 * Describes a distributed moving load on a beam: a coordinate-system enum and a distribution-type
 * enum, then two groups of doubles, Position1 with Fx1 to Fz1 and Position2 with Fx2 to Fz2.
 * RDistributedMovingLoadOnBeam_V181 starts with these same ten fields.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("11CBAB03-9E6C-4006-9810-B78D5278990A")]

    public struct RDistributedMovingLoadOnBeam
    {
        public
    global::AxisVM.ESystem SystemGL;
        public
    global::AxisVM.EBeamRibDistributionType DistributionType;
        public
    System.Double Position1;
        public
    System.Double Fx1;
        public
    System.Double Fy1;
        public
    System.Double Fz1;
        public
    System.Double Position2;
        public
    System.Double Fx2;
        public
    System.Double Fy2;
        public
    System.Double Fz2;
    }
}
