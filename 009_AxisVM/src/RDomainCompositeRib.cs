/*
 * Defines domain composite rib settings: rib material and cross-section ids, a direction, an
 * inline RPoint3d origin, the double d, EccType followed by Eccentricity, HasCustomShear followed
 * by CustomShear, and an ActualRibs flag.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("12EBCE2D-6E1A-4741-8E37-24C6439D4D06")]

    public struct RDomainCompositeRib
    {
        public
    System.Int32 RibMaterial;
        public
    System.Int32 CrossSection;
        public
    global::AxisVM.EXYDirection Direction;
        public
    global::AxisVM.RPoint3d Origin;
        public
    System.Double d;
        public
    global::AxisVM.EDomainCompRibEccType EccType;
        public
    System.Double Eccentricity;
        public
    global::AxisVM.ELongBoolean HasCustomShear;
        public
    System.Double CustomShear;
        public
    global::AxisVM.ELongBoolean ActualRibs;
    }
}
