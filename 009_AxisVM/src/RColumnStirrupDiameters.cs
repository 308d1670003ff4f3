using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for column stirrup diameters
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("5469DB91-6DCF-4373-9F72-E5C71ABF9B72")]

    public struct RColumnStirrupDiameters
    {
        /// <summary>
        /// stirrup diameters in the bottom domain
        /// </summary>
        public
    System.Double sd_bottom;
        /// <summary>
        /// stirrup diameters in the middle domain
        /// </summary>
        public
    System.Double sd_middle;
        /// <summary>
        /// stirrup diameters in the top domain
        /// </summary>
        public
    System.Double sd_top;
    }
}
