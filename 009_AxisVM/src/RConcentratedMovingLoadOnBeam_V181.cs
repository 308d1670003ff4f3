using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// concentrated moving load parameters for linear members – version 18.1
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("75F5C92C-56B5-49D1-BCDF-00012114267B")]

    public struct RConcentratedMovingLoadOnBeam_V181
    {
        /// <summary>
        /// coordinate system of the position (MEMBER_AXIS/USER_COORD)
        /// </summary>
        public
    global::AxisVM.ESystem SystemGL;
        /// <summary>
        /// position of the resultant force in the member coordinate system
        /// </summary>
        public
    System.Double Position;
        /// <summary>
        /// resultant force in the x direction in unit of FORCE_SHELL
        /// </summary>
        public
    System.Double Fx;
        /// <summary>
        /// resultant force in the y direction in unit of FORCE_SHELL
        /// </summary>
        public
    System.Double Fy;
        /// <summary>
        /// resultant force in the z direction in unit of FORCE_SHELL
        /// </summary>
        public
    System.Double Fz;
        /// <summary>
        /// resultant moment in the x direction in unit of MOMENT_SHELL
        /// </summary>
        public
    System.Double Mx;
        /// <summary>
        /// resultant moment in the y direction in unit of MOMENT_SHELL
        /// </summary>
        public
    System.Double My;
        /// <summary>
        /// resultant moment in the z direction in unit of MOMENT_SHELL
        /// </summary>
        public
    System.Double Mz;
        /// <summary>
        /// eccentricity of the force on the Y axis of the beam
        /// </summary>
        public
    System.Double UserEccY;
        /// <summary>
        /// eccentricity of the force on the Z axis of the beam
        /// </summary>
        public
    System.Double UserEccZ;
    }
}
