/*
 * Groups one flag, two RRCBeamPlasticHingeParams records stored inline by value, and four doubles
 * into one marshaled record.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("A00D9201-9373-4FA2-8AFE-D9E64A8A6F29")]
    public struct RRCBeamPlasticHinges
    {
        public ELongBoolean EnablePlasticHinges;
        public RRCBeamPlasticHingeParams Hinge1;
        public RRCBeamPlasticHingeParams Hinge2;
        /// <summary>
        /// Pos_Hinge1 and Pos_Hinge2 pair with Hinge1 and Hinge2 by name, but they sit after both
        /// embedded records.
        /// </summary>
        public double Pos_Hinge1;
        public double Pos_Hinge2;
        public double MinRebarDiameter;
        public double GammaRd;
    }
}
