/*
 * Six RRelease records stored inline in x, y, z, xx, yy, zz order; RReleases_V161 adds a seventh,
 * ew.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("0F9906BA-7643-4702-8BE7-E2C4DDDDB693")]
    public struct RReleases
    {
        public RRelease x;
        public RRelease y;
        public RRelease z;
        public RRelease xx;
        public RRelease yy;
        public RRelease zz;
    }
}
