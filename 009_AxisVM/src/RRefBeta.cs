/*
 * Wraps a single double, so the marshaled record is eight bytes.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("6C262D32-199F-45A5-B355-98EB0C02B41D")]
    public struct RRefBeta
    {
        public double Beta;
    }
}
