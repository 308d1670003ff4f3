/*
 * Two int ids fill bytes 0 to 7, so with Pack = 8 Thickness sits at offset 8 and the record is 16
 * bytes.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("9D665FB7-AAF9-4677-9CEE-9CBD84FE1704")]
    public struct RReinforcementParameters
    {
        public int ConcreteId;
        public int RebarSteelGradeId;
        public double Thickness;
    }
}
