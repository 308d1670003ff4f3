/*
 * Stores AggregateSize, then a top group and a bottom group of four settings each, then the main
 * directions, cover values and dxt to dyb.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("3D850F39-5F7E-4DE2-81E2-9BA66524FEFB")]
    public struct RReinforcementParameters_NEN
    {
        public double AggregateSize;
        /// <summary>
        /// The top and bottom groups use the same order, EnvClass, SurfaceCheck, ReductionOf5mm,
        /// CrackControl, so the _T and _B members pair up position by position.
        /// </summary>
        public EEnvironmentClass EnvClass_T;
        public ESurfaceCheck SurfaceCheck_T;
        public ELongBoolean ReductionOf5mm_T;
        public ELongBoolean CrackControl_T;
        public EEnvironmentClass EnvClass_B;
        public ESurfaceCheck SurfaceCheck_B;
        public ELongBoolean ReductionOf5mm_B;
        public ELongBoolean CrackControl_B;
        public EReinforcementDirection MainDirectionTop;
        public EReinforcementDirection MainDirectionBottom;
        public double ct;
        public double cb;
        public ELongBoolean ApplyMinimumCover;
        public double dxt;
        public double dxb;
        public double dyt;
        public double dyb;
    }
}
