/*
 * Four doubles in declaration order, so the record is 32 bytes, with bw at offset 0 and beff at
 * offset 24.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("D10D182A-9B7B-476C-9949-C3F5C4BD8630")]
    public struct RRCBeamSection
    {
        public double bw;
        public double h;
        public double hf;
        public double beff;
    }
}
