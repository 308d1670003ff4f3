/*
 * Two RPoint3d values stored inline, laid out like RRefAxis but kept as a separate type.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("07D00A10-CFD0-459A-8630-8F9E106ECA96")]
    public struct RRefVector
    {
        public RPoint3d P1;
        public RPoint3d P2;
    }
}
