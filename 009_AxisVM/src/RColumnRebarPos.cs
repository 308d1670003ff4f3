/*
 * Carries three doubles, x, y and d, in declared order at offsets 0, 8 and 16, making 24 bytes in
 * all.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("C81742CF-1303-41A8-83EB-1C4EB0CD2211")]

    public struct RColumnRebarPos
    {
        public
    System.Double x;
        public
    System.Double y;
        public
    System.Double d;
    }
}
