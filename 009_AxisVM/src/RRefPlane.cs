/*
 * Three RPoint3d values stored inline in P1, P2, P3 order, one point more than RRefAxis.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("CD58E181-B177-42A0-B0A9-1F4F7FB24D95")]
    public struct RRefPlane
    {
        public RPoint3d P1;
        public RPoint3d P2;
        public RPoint3d P3;
    }
}
