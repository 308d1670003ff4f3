/*
 * Extends the field list of RColumnReinforcementParameters_V181 with BiaxialShear and
 * TorsionCheck, keeping sequential layout and 8-byte packing. The first twenty-one fields match
 * that struct in name, type and order, so their offsets agree. Both new fields follow
 * FireResistDef.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for column reinforcement result parameter settings - version 27
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("57BA3882-5A25-4824-B185-3045CA377B31")]

    public struct RColumnReinforcementParameters_V27
    {
        public
    System.Int32 ColumnRebarsId;
        public
    System.Int32 ConcreteMaterialId;
        public
    System.Int32 RebarSteelGradeId;
        public
    global::AxisVM.RColumnCheckingParameters CheckingParameters;
        public
    System.Double fse;
        public
    global::AxisVM.ELongBoolean TakeConcTensileStrength;
        public
    global::AxisVM.ELongBoolean UseFctmfl;
        public
    System.Double ShrinkageEps;
        public
    global::AxisVM.ELongBoolean SpiralStirrup;
        public
    global::AxisVM.RColumnStirrupSpacing StirrupSpacing;
        public
    global::AxisVM.RColumnStirrupDiameters StirrupDiameters;
        public
    global::AxisVM.RColumnStirrupZones StirrupZones;
        public
    System.Int32 StirrupLegNumY;
        public
    System.Int32 StirrupLegNumZ;
        public
    System.Int32 ShearCrackAngle;
        public
    global::AxisVM.RRCColumnCapacityDesignParams CapacityDesignParams;
        public
    global::AxisVM.ELongBoolean CBDetailingRules;
        public
    System.Int32 SteelMaterialId;
        public
    System.Double ShearRhoFactor;
        public
    System.Double AggregateSize;
        public
    global::AxisVM.ELongBoolean FireResistDef;
        /// <summary>
        /// An EBiaxialShearInteraction enum rather than an ELongBoolean; it is the only field of
        /// that type in this struct.
        /// </summary>
        public
    global::AxisVM.EBiaxialShearInteraction BiaxialShear;
        /// <summary>
        /// TorsionCheck is last, so any further field belongs after it to keep all earlier offsets
        /// unchanged.
        /// </summary>
        public
    global::AxisVM.ELongBoolean TorsionCheck;
    }
}
