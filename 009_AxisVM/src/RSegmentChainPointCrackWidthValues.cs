/*
 * Two RSegmentChainCrackWidthValues stored inline, covBottom at offset 0 and covTop at 32, for 64
 * bytes in total.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("E16ACD85-0D35-4DD8-B93E-844A91DA10B3")]
    public struct RSegmentChainPointCrackWidthValues
    {
        public RSegmentChainCrackWidthValues covBottom;
        public RSegmentChainCrackWidthValues covTop;
    }
}
