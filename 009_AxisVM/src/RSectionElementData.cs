/*
 * Mixes ints and doubles: with Pack = 8, ContourLineRatio1 sits at offset 8 and ContourLineId2 at
 * 16, four padding bytes follow, and ContourLineRatio2 starts at 24, giving 32 bytes.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("5EE6EAEF-C0E5-43C8-860A-835220871DB8")]
    public struct RSectionElementData
    {
        public int SurfaceIndex;
        public int ContourLineId1;
        public double ContourLineRatio1;
        public int ContourLineId2;
        public double ContourLineRatio2;
    }
}
