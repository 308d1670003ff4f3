/*
 * Three doubles, 24 bytes, stored inline as RebarSteelGrade_NEN, the last field of
 * RRebarSteelGrade.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("51907A04-52E7-4EFD-9B26-1FE2410F4596")]
    public struct RRebarSteelGrade_NEN
    {
        public double fsrep;
        public double fs;
        public double esu;
    }
}
