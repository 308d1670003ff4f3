/*
 * Two RPoint3d values stored inline; it has the same shape as RRefVector but is a distinct type
 * with its own Guid.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("79B4B830-0AA1-4E1F-B3B6-6E85190C005A")]
    public struct RRefAxis
    {
        public RPoint3d P1;
        public RPoint3d P2;
    }
}
