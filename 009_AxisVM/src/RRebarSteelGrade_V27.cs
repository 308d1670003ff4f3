/*
 * Starts with the same two fields as RRebarSteelGrade but embeds only the _EC and _SIA blocks, so
 * the two grade records have different layouts.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("168D13A2-A235-4A2D-A8D6-AF28F78CC264")]
    public struct RRebarSteelGrade_V27
    {
        public ENationalDesignCode NationalDesignCode;
        public double E;
        public RRebarSteelGrade_EC RebarSteelGrade_EC;
        public RRebarSteelGrade_SIA RebarSteelGrade_SIA;
    }
}
