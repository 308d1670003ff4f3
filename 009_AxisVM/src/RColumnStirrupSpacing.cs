using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for column stirrup spacing
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("1C11EB91-69B0-4CC4-901A-1FD844C86CE6")]

    public struct RColumnStirrupSpacing
    {
        /// <summary>
        /// stirrup spacing in the bottom domain
        /// </summary>
        public
    System.Double ss_bottom;
        /// <summary>
        /// stirrup spacing in the middle domain
        /// </summary>
        public
    System.Double ss_middle;
        /// <summary>
        /// stirrup spacing in the top domain
        /// </summary>
        public
    System.Double ss_top;
    }
}
