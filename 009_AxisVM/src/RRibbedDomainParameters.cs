/*
 * Holds an EAutoExcentricityType followed by four doubles, h, w, d and exc, in one fixed record.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("0AE7BA5D-8664-4AB1-931A-C1BAC66C4D0E")]
    public struct RRibbedDomainParameters
    {
        public EAutoExcentricityType AutoExcentricityType;
        public double h;
        public double w;
        public double d;
        public double exc;
    }
}
