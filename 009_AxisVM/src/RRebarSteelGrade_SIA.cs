/*
 * Five doubles, 40 bytes, embedded by value in both RRebarSteelGrade and RRebarSteelGrade_V27, so
 * any change here alters both layouts.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("7F639E94-0C20-4E90-9FFB-5C5C4CEBD3DF")]
    public struct RRebarSteelGrade_SIA
    {
        public double fsk;
        public double ks;
        public double Epsuk;
        public double Epsud;
        public double GammaS;
    }
}
