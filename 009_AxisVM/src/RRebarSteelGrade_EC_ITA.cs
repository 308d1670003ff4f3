/*
 * Three doubles, 24 bytes; unlike RRebarSteelGrade_EC it has fyd where that struct has fyk and
 * GammaS.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("7347A9FB-5CFA-4A52-B268-64C59FA8AB28")]
    public struct RRebarSteelGrade_EC_ITA
    {
        public double fyd;
        public double es1;
        public double esu;
    }
}
