/*
 * Holds an EReleaseType, two doubles and a FunctionId; RReleases embeds six of these inline.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("D8007D94-21A3-4CC9-8C71-5FC99C18B236")]
    public struct RRelease
    {
        public EReleaseType ReleaseType;
        public double Init;
        public double Limit;
        public int FunctionId;
    }
}
