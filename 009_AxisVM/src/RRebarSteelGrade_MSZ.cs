/*
 * Three doubles, 24 bytes, stored inline as the RebarSteelGrade_MSZ block of RRebarSteelGrade.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("E7774FE3-4DD3-4635-89A2-701C000D053F")]
    public struct RRebarSteelGrade_MSZ
    {
        public double ssh;
        public double es0;
        public double esh;
    }
}
