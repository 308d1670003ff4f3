/*
 * Holds thirty-nine fields and shares most names with RReinforcementParameters_EC, but it lacks
 * the two eccentricity doubles and UseFctmfl and adds MaxCompressionHeight, kc_compression and
 * kc_tension.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("0323914F-B1F3-4ED8-BE8F-365277F1104C")]
    public struct RReinforcementParameters_SIA
    {
        /// <summary>
        /// The leading AggregateSize, StructClass, EnvClass_T, EnvClass_B, fse order matches
        /// RReinforcementParameters_ITA, but the eccentricity pair that follows them there is
        /// absent here.
        /// </summary>
        public double AggregateSize;
        public EStructClass_EC StructClass;
        public EEnvironmentClass EnvClass_T;
        public EEnvironmentClass EnvClass_B;
        public double fse;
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
        public ELongBoolean ApplyMinimumCover;
        /// <summary>
        /// These three doubles sit between ApplyMinimumCover and TakeConcTensileStrength and have
        /// no counterpart in the EC or ITA structs.
        /// </summary>
        public double MaxCompressionHeight;
        public double kc_compression;
        public double kc_tension;
        public ELongBoolean TakeConcTensileStrength;
        public ELongBoolean ShortTerm;
        public double ShearReinforcementAngle;
        public double ShearCrackAngle;
        /// <summary>
        /// TakeConcTensileStrengthNL is followed directly by ShrinkageEps here, while the EC and
        /// ITA structs put UseFctmfl between them.
        /// </summary>
        public ELongBoolean TakeConcTensileStrengthNL;
        public double ShrinkageEps;
        public ERCNonlinearSurfType RCNonlinearSurfType;
        public EReinforcementType ReinforcementType;
        public double AlphaAngle;
        public double BetaAngle;
        public ELongBoolean CalcFromLimitingCrackWidth;
        public double wk_b;
        public double wk2_b;
        public double wk_t;
        public double wk2_t;
        public ELongBoolean ApproximateLevelArm;
        public ELongBoolean SeelhoferMartiEquation;
        public ELongBoolean TrapSheetOnlyFormWork;
        public ELongBoolean TrapSheetOneLayerReinf;
        public ELongBoolean TrapSheetConsidered;
    }
}
