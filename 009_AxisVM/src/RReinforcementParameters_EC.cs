/*
 * Holds thirty-nine fields in one fixed record: the dxt-to-dyb doubles, load-transfer and
 * direction enums, cover values, classes, eccentricities, concrete tensile and nonlinear settings,
 * crack-width values and TrapSheet flags.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("94723FBF-D971-43DD-A18C-863F2C7199B3")]
    public struct RReinforcementParameters_EC
    {
        /// <summary>
        /// RReinforcementParameters_ITA holds the same thirty-nine fields but starts with
        /// AggregateSize through UnfavorableEccentricity_Nneg, so values must be copied between the
        /// two by name and not by position.
        /// </summary>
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
        public EStructClass_EC StructClass;
        public EEnvironmentClass EnvClass_T;
        public EEnvironmentClass EnvClass_B;
        public double fse;
        public double UnfavorableEccentricity_Npos;
        public double UnfavorableEccentricity_Nneg;
        /// <summary>
        /// From TakeConcTensileStrength to the end, the field order here is the same as in
        /// RReinforcementParameters_ITA.
        /// </summary>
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
        public ELongBoolean CalcFromLimitingCrackWidth;
        /// <summary>
        /// The four wk doubles list the _b pair before the _t pair, each wk before its wk2.
        /// </summary>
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
