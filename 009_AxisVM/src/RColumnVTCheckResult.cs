/*
 * Holds one column check record, sequential with 8-byte packing: a relative position, an
 * ELongBoolean pass flag, then nine doubles from VyR to Eff_Vy_Vz_Tx_max, all read in declared
 * order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("B986EB3B-9DCA-46BA-ABFF-0E11CBDF104A")]

    public struct RColumnVTCheckResult
    {
        public
    System.Double xRelPos;
        public
    global::AxisVM.ELongBoolean Passed;
        public
    System.Double VyR;
        public
    System.Double VzR;
        public
    System.Double kt;
        public
    System.Double Ast;
        public
    System.Double Eff_Vy;
        public
    System.Double Eff_Vz;
        public
    System.Double Eff_Vy_Vz;
        public
    System.Double Eff_Vy_Vz_Tx;
        public
    System.Double Eff_Vy_Vz_Tx_max;
    }
}
