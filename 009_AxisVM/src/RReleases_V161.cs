/*
 * Seven RRelease_V161 records packed at 4, with ew last; both the element type and the count
 * differ from RReleases, so neither struct matches the other's layout.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 4), Guid("6E3EC84E-DE94-40B0-AE7B-B5A26FF6A1A6")]
    public struct RReleases_V161
    {
        public RRelease_V161 x;
        public RRelease_V161 y;
        public RRelease_V161 z;
        public RRelease_V161 xx;
        public RRelease_V161 yy;
        public RRelease_V161 zz;
        public RRelease_V161 ew;
    }
}
