/*
 * Holds six doubles in the order Nx, Vy, Vz, Tx, My, Mz, each with the ecfv prefix, at offsets 0
 * through 40, making 48 bytes in all.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("E1F1E95E-75B8-4E43-B706-19C67ABD7F15")]

    public struct REdgeConnectionForceValues
    {
        public
    System.Double ecfvNx;
        public
    System.Double ecfvVy;
        public
    System.Double ecfvVz;
        public
    System.Double ecfvTx;
        public
    System.Double ecfvMy;
        public
    System.Double ecfvMz;
    }
}
