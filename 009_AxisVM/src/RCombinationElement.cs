using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for load case and factor
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("9B5353B8-F0FB-4720-9D44-CA738A164ABE")]

    public struct RCombinationElement
    {
        /// <summary>
        /// identification id of load case
        /// </summary>
        public
    System.Int32 LoadCase;
        /// <summary>
        /// load factor of the given load case
        /// </summary>
        public
    System.Double Factor;
    }
}
