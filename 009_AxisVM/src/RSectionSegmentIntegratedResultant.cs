/*
 * Three doubles, 24 bytes with no padding, in N, M, V order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("9CD5E924-6738-45B5-BCFB-433BEBC9F87F")]
    public struct RSectionSegmentIntegratedResultant
    {
        public double N;
        public double M;
        public double V;
    }
}
