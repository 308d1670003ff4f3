/*
 * Holds five doubles, an inline RRebarPos of four doubles and four more doubles, so RebarPos spans
 * offsets 40 to 72, fse sits at 72 and the record is 104 bytes.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("89DC3C6A-252C-4294-8588-90BC8A2A9481")]
    public struct RReinforcementParameters_STAS
    {
        public double mbc;
        public double mbt;
        public double ksi0;
        public double UnfavorableEccentricity_Npos;
        public double UnfavorableEccentricity_Nneg;
        public RRebarPos RebarPos;
        public double fse;
        public double phi;
        public double nu;
        public double tau_a;
    }
}
