/*
 * Four doubles, the X pair and then the Y pair, each Top before Bottom;
 * RReinforcementParameters_MSZ and _STAS embed it inline.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("1A3FA447-05DB-43E6-B8B3-FEB0D8DBA9C7")]
    public struct RRebarPos
    {
        public double TopX;
        public double BottomX;
        public double TopY;
        public double BottomY;
    }
}
