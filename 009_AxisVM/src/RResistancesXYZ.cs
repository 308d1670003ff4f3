/*
 * Three doubles, 24 bytes, matching the first three fields of RResistances in name and order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("9277DF77-08CA-412E-8AB1-005B99901957")]
    public struct RResistancesXYZ
    {
        public double x;
        public double y;
        public double z;
    }
}
