/*
 * Holds the same thirty-nine fields as RReinforcementParameters_EC; only the first eighteen are in
 * a different order, and its own Guid keeps it a separate type.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("CB8903C7-4F3B-46CE-A345-90A80B2412FC")]
    public struct RReinforcementParameters_ITA
    {
        /// <summary>
        /// These first seven fields come after cb in RReinforcementParameters_EC, so the two orders
        /// agree only from TakeConcTensileStrength onward.
        /// </summary>
        public double AggregateSize;
        public EStructClass_EC StructClass;
        public EEnvironmentClass EnvClass_T;
        public EEnvironmentClass EnvClass_B;
        public double fse;
        public double UnfavorableEccentricity_Npos;
        public double UnfavorableEccentricity_Nneg;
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
        /// <summary>
        /// ApplyMinimumCover closes the leading group here, whereas the EC struct places it
        /// straight after AggregateSize.
        /// </summary>
        public ELongBoolean ApplyMinimumCover;
        public ELongBoolean TakeConcTensileStrength;
        public ELongBoolean ShortTerm;
        public double ShearReinforcementAngle;
        public double ShearCrackAngle;
        public ELongBoolean TakeConcTensileStrengthNL;
        public ELongBoolean UseFctmfl;
        public double ShrinkageEps;
        public ERCNonlinearSurfType RCNonlinearSurfType;
        public EReinforcementType ReinforcementType;
        public double AlphaAngle;
        public double BetaAngle;
        /// <summary>
        /// CalcFromLimitingCrackWidth comes before the four wk doubles, which run the _b pair and
        /// then the _t pair, each wk before wk2, as in the EC and SIA structs.
        /// </summary>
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
