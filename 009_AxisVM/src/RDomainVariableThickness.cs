/*
 * Defines variable domain thickness: a type enum, three inline RPoint3d points P1 to P3, and three
 * doubles t1 to t3, laid out sequentially with 8-byte packing.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("834A807D-24FB-4F98-B51C-143F472E65A8")]

    public struct RDomainVariableThickness
    {
        public
    global::AxisVM.EDomainVariableThicknessType VariableThicknessType;
        public
    global::AxisVM.RPoint3d P1;
        public
    global::AxisVM.RPoint3d P2;
        public
    global::AxisVM.RPoint3d P3;
        public
    System.Double t1;
        public
    System.Double t2;
        public
    System.Double t3;
    }
}
