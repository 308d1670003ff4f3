using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// distributed moving load parameters for linear members – version 18.1
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("27520528-C2F6-43AB-BFC9-C94E02A5334C")]

    public struct RDistributedMovingLoadOnBeam_V181
    {
        /// <summary>
        /// coordinate system of the positions
        /// </summary>
        public
    global::AxisVM.ESystem SystemGL;
        /// <summary>
        /// distribution type of the load
        /// </summary>
        public
    global::AxisVM.EBeamRibDistributionType DistributionType;
        /// <summary>
        /// position of the load over the member in the beam system, or 0.0 if type is LINEAR
        /// </summary>
        public
    System.Double Position1;
        /// <summary>
        /// load in the x direction of the beam system, or the force in the
        /// </summary>
        public
    System.Double Fx1;
        /// <summary>
        /// load in the y direction of the beam system, or the force in the
        /// </summary>
        public
    System.Double Fy1;
        /// <summary>
        /// load in the z direction of the beam system, or the force in the
        /// </summary>
        public
    System.Double Fz1;
        /// <summary>
        /// position of the load over the member in the beam system, or 1.0 if type is LINEAR
        /// </summary>
        public
    System.Double Position2;
        /// <summary>
        /// load in the x direction of the beam system
        /// </summary>
        public
    System.Double Fx2;
        /// <summary>
        /// load in the y direction of the beam system
        /// </summary>
        public
    System.Double Fy2;
        /// <summary>
        /// load in the z direction of the beam system
        /// </summary>
        public
    System.Double Fz2;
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
