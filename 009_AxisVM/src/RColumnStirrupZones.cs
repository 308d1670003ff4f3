using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for column stirrup zone
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("668AF055-BCA6-4018-B44A-732DD96FEE65")]

    public struct RColumnStirrupZones
    {
        /// <summary>
        /// relative stirrup zone height of the bottom domain
        /// </summary>
        public
    System.Double sz_bottom;
        /// <summary>
        /// relative stirrup zone height of the middle domain
        /// </summary>
        public
    System.Double sz_middle;
    }
}
