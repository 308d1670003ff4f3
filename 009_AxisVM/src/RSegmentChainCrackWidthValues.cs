/*
 * Four doubles, 32 bytes; both wk values come before both wk2 values, each _p before _s.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("A37F199E-7BBA-41C4-B547-E11DE0B97439")]
    public struct RSegmentChainCrackWidthValues
    {
        public double wk_p;
        public double wk_s;
        public double wk2_p;
        public double wk2_s;
    }
}
