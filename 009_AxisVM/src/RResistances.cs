/*
 * Six doubles, 48 bytes, in x, y, z, xx, yy, zz order; the first three match RResistancesXYZ.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("22C34F5D-34FF-4CB4-AD76-70F4525C459E")]
    public struct RResistances
    {
        public double x;
        public double y;
        public double z;
        public double xx;
        public double yy;
        public double zz;
    }
}
