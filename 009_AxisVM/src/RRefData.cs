/*
 * Stores one record of each reference kind side by side in sequential layout, not overlapped, so
 * all five take separate space at once.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("C073A8BE-F541-4AEE-B92D-D8256F18BE2D")]
    public struct RRefData
    {
        public RRefPoint Point;
        public RRefVector Vector;
        public RRefAxis Axis;
        public RRefPlane Plane;
        public RRefBeta Beta;
    }
}
