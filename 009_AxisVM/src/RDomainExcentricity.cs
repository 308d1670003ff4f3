/*
 * Holds domain eccentricity data: a type enum, three inline RPoint3d points, three doubles exc1 to
 * exc3, and a GroupID, laid out in this order with 8-byte packing.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("F9C5DE07-1BF7-414D-A641-DFE8E982FD78")]

    public struct RDomainExcentricity
    {
        public
    global::AxisVM.EDomainExcentricityType ExcentricityType;
        public
    global::AxisVM.RPoint3d P1;
        public
    global::AxisVM.RPoint3d P2;
        public
    global::AxisVM.RPoint3d P3;
        public
    System.Double exc1;
        public
    System.Double exc2;
        public
    System.Double exc3;
        public
    System.Int32 GroupID;
    }
}
