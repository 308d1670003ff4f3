/*
 * Holds two eccentricity doubles, an AutoPsi flag and an inline RRebarPos, whose four doubles take
 * the last 32 bytes of the record.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("51B09BEF-0BA5-434D-B74E-E76B5207CE8C")]
    public struct RReinforcementParameters_MSZ
    {
        public double UnfavorableEccentricity_Npos;
        public double UnfavorableEccentricity_Nneg;
        public ELongBoolean AutoPsi;
        public RRebarPos RebarPos;
    }
}
