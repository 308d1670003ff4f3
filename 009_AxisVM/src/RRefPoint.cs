/*
 * Wraps one RPoint3d, so its layout is exactly that of RPoint3d.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("A8C7D0E1-D561-44EE-9951-BABF878EE6DF")]
    public struct RRefPoint
    {
        public RPoint3d P;
    }
}
