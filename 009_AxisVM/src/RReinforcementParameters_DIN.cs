/*
 * Carries dxt to dyb, load-transfer and main-direction enums, ct and cb, AggregateSize,
 * ApplyMinimumCover, two environment classes and two shear angles in one fixed record.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("D991CF70-07AC-4303-8196-7BA59348CE75")]
    public struct RReinforcementParameters_DIN
    {
        public double dxt;
        public double dxb;
        public double dyt;
        public double dyb;
        public ESlabLoadTransfer SlabLoadTransfer;
        public ESlabLoadTransferDirection SlabLoadTransferDirection;
        public EReinforcementDirection MainDirectionTop;
        public EReinforcementDirection MainDirectionBottom;
        public double ct;
        public double cb;
        public double AggregateSize;
        public ELongBoolean ApplyMinimumCover;
        /// <summary>
        /// The first twelve fields match RReinforcementParameters_EC in name, type and order; from
        /// here the two differ, because the EC struct puts StructClass before EnvClass_T.
        /// </summary>
        public EEnvironmentClass EnvClass_T;
        public EEnvironmentClass EnvClass_B;
        public double ShearReinforcementAngle;
        public double ShearCrackAngle;
    }
}
