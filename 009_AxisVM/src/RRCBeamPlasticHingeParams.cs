/*
 * Holds two ELongBoolean flags and four doubles in a fixed record that RRCBeamPlasticHinges embeds
 * twice.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// Sequential layout ties the unmanaged field order to declaration order, so reordering the
    /// fields below moves every later offset.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("9BFBD1EF-62A5-4DB6-BDB0-016CEC99F64F")]
    public struct RRCBeamPlasticHingeParams
    {
        public ELongBoolean Active;
        public ELongBoolean AppliedReinforcement;
        public double As_Bottom;
        public double As_Top;
        public double Depth_Bottom;
        public double Depth_Top;
    }
}
