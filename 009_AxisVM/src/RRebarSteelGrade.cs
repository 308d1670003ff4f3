/*
 * Carries an ENationalDesignCode value, a double E and six suffixed steel-grade blocks stored one
 * after another rather than overlapping, so every block takes space at once.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("2E100801-2B0E-4219-907C-6CE07A805BBD")]
    public struct RRebarSteelGrade
    {
        public ENationalDesignCode NationalDesignCode;
        public double E;
        public RRebarSteelGrade_EC_ITA RebarSteelGrade_EC_ITA;
        public RRebarSteelGrade_MSZ RebarSteelGrade_MSZ;
        public RRebarSteelGrade_STAS RebarSteelGrade_STAS;
        public RRebarSteelGrade_DIN RebarSteelGrade_DIN;
        public RRebarSteelGrade_SIA RebarSteelGrade_SIA;
        public RRebarSteelGrade_NEN RebarSteelGrade_NEN;
    }
}
