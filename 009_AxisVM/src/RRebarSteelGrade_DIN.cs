/*
 * Three doubles, 24 bytes, stored inline as the RebarSteelGrade_DIN block of RRebarSteelGrade.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("5F194C56-D99C-4C3D-B624-708E862D206A")]
    public struct RRebarSteelGrade_DIN
    {
        public double fyk;
        public double Epsuk;
        public double GammaS;
    }
}
