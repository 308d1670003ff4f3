/*
 * Describes a trapezoidal domain: plate and infill material ids, a direction, an inline RPoint3d
 * origin, and eight doubles h, t, V, d, b, w, P and Eta, in declared order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("E6D4DA68-4F68-42E0-BE67-E4B6E22FB981")]

    public struct RDomainTrapezoidal
    {
        public
    System.Int32 PlateMaterial;
        public
    System.Int32 InfillMaterial;
        public
    global::AxisVM.EXYDirection Direction;
        public
    global::AxisVM.RPoint3d Origin;
        public
    System.Double h;
        public
    System.Double t;
        public
    System.Double V;
        public
    System.Double d;
        public
    System.Double b;
        public
    System.Double w;
        public
    System.Double P;
        public
    System.Double Eta;
    }
}
