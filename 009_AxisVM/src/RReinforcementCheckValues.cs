/*
 * Holds sixteen doubles followed by a Status; all ULS values come before all SLS values, and each
 * name is built as rm, x or y, d or u, then min or max.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("3CD3DC7E-38FA-40E3-8C1A-7107D9D517EF")]
    public struct RReinforcementCheckValues
    {
        /// <summary>
        /// Within each half the order is xd, yd, xu, yu, each as a min then max pair, so
        /// rmyumax_ULS is the eighth double.
        /// </summary>
        public double rmxdmin_ULS;
        public double rmxdmax_ULS;
        public double rmydmin_ULS;
        public double rmydmax_ULS;
        public double rmxumin_ULS;
        public double rmxumax_ULS;
        public double rmyumin_ULS;
        public double rmyumax_ULS;
        public double rmxdmin_SLS;
        public double rmxdmax_SLS;
        public double rmydmin_SLS;
        public double rmydmax_SLS;
        public double rmxumin_SLS;
        public double rmxumax_SLS;
        public double rmyumin_SLS;
        public double rmyumax_SLS;
        public EReinforcementCheckStatus Status;
    }
}
