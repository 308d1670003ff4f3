/*
 * Two ints packed at 4, so the record is eight bytes, with LoadLevelOrModeShapeOrTimeStep at
 * offset 4.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 4), Guid("867AEC16-5103-4BCE-89C3-466769D1DF0E")]
    public struct RResultBlockInfo
    {
        public int ResultCase;
        public int LoadLevelOrModeShapeOrTimeStep;
    }
}
