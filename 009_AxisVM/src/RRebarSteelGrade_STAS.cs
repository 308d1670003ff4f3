/*
 * Four doubles, 32 bytes, stored inline as the RebarSteelGrade_STAS block of RRebarSteelGrade.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("A13CFFD3-8448-4298-BFB3-E8C983DB5B9D")]
    public struct RRebarSteelGrade_STAS
    {
        public double Ra;
        public double es1;
        public double esu;
        public double mat;
    }
}
