using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// Field order and Pack = 8 are the binary contract with the COM side, so fields must not be
	/// reordered, inserted or retyped; each is an 8-byte double, giving a 48-byte record.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("321CA80E-E040-4B71-84A9-95E2DA8DD91C")]

    public struct RColumnForces
    {
        /// <summary>
        /// Normal force
        /// </summary>
        public
    System.Double Nx;
        /// <summary>
        /// Bending moment
        /// </summary>
        public
    System.Double My;
        /// <summary>
        /// Bending moment
        /// </summary>
        public
    System.Double Mz;
        /// <summary>
        /// Shear force
        /// </summary>
        public
    System.Double Vy;
        /// <summary>
        /// Shear force
        /// </summary>
        public
    System.Double Vz;
        /// <summary>
        /// Torsional moment
        /// </summary>
        public
    System.Double Tx;
    }
}
