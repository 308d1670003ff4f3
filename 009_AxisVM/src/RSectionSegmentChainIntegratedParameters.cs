/*
 * Two RPoint3d values stored inline, StartPoint then EndPoint, followed by the CentreRatio double.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("43D4E38D-5F5D-4A99-9E2A-5D33ED95A702")]
    public struct RSectionSegmentChainIntegratedParameters
    {
        public RPoint3d StartPoint;
        public RPoint3d EndPoint;
        public double CentreRatio;
    }
}
