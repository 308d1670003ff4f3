using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for releases settings
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("0579DA86-F103-42F2-8D58-69B0721B9B04")]

    public struct REccReleases
    {
        /// <summary>
        /// release type in direction X
        /// </summary>
        public
    global::AxisVM.EReleaseType x;
        /// <summary>
        /// release type in direction Y
        /// </summary>
        public
    global::AxisVM.EReleaseType y;
        /// <summary>
        /// release type in direction Z
        /// </summary>
        public
    global::AxisVM.EReleaseType z;
        /// <summary>
        /// release type around direction X
        /// </summary>
        public
    global::AxisVM.EReleaseType xx;
        /// <summary>
        /// release type around direction Y
        /// </summary>
        public
    global::AxisVM.EReleaseType yy;
        /// <summary>
        /// release type around direction Z
        /// </summary>
        public
    global::AxisVM.EReleaseType zz;
        /// <summary>
        /// release position type
        /// </summary>
        public
    global::AxisVM.EReleasePosType PosType;
        /// <summary>
        /// release position if position type is equal to RELEASE_POS_SPEC
        /// </summary>
        public
    System.Double Pos;
    }
}
