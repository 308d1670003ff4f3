/*
 * Pairs two ELongBoolean flags with two doubles; RRCBeamSupports embeds two copies, so this field
 * order fixes the layout of both.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("BC0626A7-046B-4C5C-A557-EB5DD078122D")]
    public struct RRCBeamSupport
    {
        public ELongBoolean OverWrite;
        public double ActualHalfWidth;
        public double TheoreticalHalfWidth;
        public ELongBoolean ShearReduction;
    }
}
