using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// Twenty-two doubles in fixed order make a 176-byte record that RCrackWidths embeds eighteen
	/// times; reordering breaks every embedded copy.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("9FD9CF69-27A4-4344-9B78-5D2A4B0B8984")]

    public struct RCrackWidthValues
    {
        /// <summary>
        /// Asbx results
        /// </summary>
        public
    System.Double Asbx;
        /// <summary>
        /// Asby results
        /// </summary>
        public
    System.Double Asby;
        /// <summary>
        /// Astx results
        /// </summary>
        public
    System.Double Astx;
        /// <summary>
        /// Asty results
        /// </summary>
        public
    System.Double Asty;
        /// <summary>
        /// Nx results
        /// </summary>
        public
    System.Double Nx;
        /// <summary>
        /// Ny results
        /// </summary>
        public
    System.Double Ny;
        /// <summary>
        /// Nxy results
        /// </summary>
        public
    System.Double Nxy;
        /// <summary>
        /// Mx results
        /// </summary>
        public
    System.Double Mx;
        /// <summary>
        /// My results
        /// </summary>
        public
    System.Double My;
        /// <summary>
        /// Mxy results
        /// </summary>
        public
    System.Double Mxy;
        /// <summary>
        /// wR results at principle value in lower fibres
        /// </summary>
        public
    System.Double wR_p;
        /// <summary>
        /// wR results at principle value in upper fibres
        /// </summary>
        public
    System.Double wR_s;
        /// <summary>
        /// w_k results at principle value in lower fibres
        /// </summary>
        public
    System.Double wk_p;
        /// <summary>
        /// w_k results at principle value in upper fibres
        /// </summary>
        public
    System.Double wk_s;
        /// <summary>
        /// w_k2 results at principle value in lower fibres
        /// </summary>
        public
    System.Double wk2_p;
        /// <summary>
        /// w_k2 results at principle value in upper fibres
        /// </summary>
        public
    System.Double wk2_s;
        /// <summary>
        /// x_s results at principle value in lower fibres
        /// </summary>
        public
    System.Double xs2_p;
        /// <summary>
        /// x_s results at principle value in upper fibres
        /// </summary>
        public
    System.Double xs2_s;
        /// <summary>
        /// eps_sm,  epsr results at principle value in lower fibres
        /// </summary>
        public
    System.Double Ss2_p;
        /// <summary>
        /// eps_sm,  epsr results at principle value in upper fibres
        /// </summary>
        public
    System.Double Ss2_s;
        /// <summary>
        /// s_max results at principle value in lower fibres
        /// </summary>
        public
    System.Double Sb1_p;
        /// <summary>
        /// s_max results at principle value in upper fibres
        /// </summary>
        public
    System.Double Sb1_s;
    }
}
