using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// Eight doubles in fixed order, 64 bytes; note Fx, Fy and Fz hold rotations here, not forces.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("9EE63123-1D59-41B5-8F04-D97E31188BF2")]

    public struct RDisplacementValues
    {
        /// <summary>
        /// displacement in the x direction
        /// </summary>
        public
    System.Double ex;
        /// <summary>
        /// displacement in the y direction
        /// </summary>
        public
    System.Double ey;
        /// <summary>
        /// displacement in the z direction
        /// </summary>
        public
    System.Double ez;
        /// <summary>
        /// rotation around the x axis
        /// </summary>
        public
    System.Double Fx;
        /// <summary>
        /// rotation around the y axis
        /// </summary>
        public
    System.Double Fy;
        /// <summary>
        /// rotation around the z axis
        /// </summary>
        public
    System.Double Fz;
        /// <summary>
        /// resultant displacement
        /// </summary>
        public
    System.Double eR;
        /// <summary>
        /// resultant rotation
        /// </summary>
        public
    System.Double fR;
    }
}
