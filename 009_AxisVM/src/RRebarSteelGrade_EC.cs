/*
 * Four doubles, 32 bytes; RRebarSteelGrade_V27 embeds it, while RRebarSteelGrade uses
 * RRebarSteelGrade_EC_ITA instead.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("52C7F761-961F-4658-B4AA-752724413FD7")]
    public struct RRebarSteelGrade_EC
    {
        public double fyk;
        public double GammaS;
        public double es1;
        public double esu;
    }
}
