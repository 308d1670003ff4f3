/*
 * Uses the same field sequence as RColumnReinforcementParameters_V173, followed by FireResistDef,
 * with sequential layout and 8-byte packing. Because fields are laid out in declared order, every
 * field through AggregateSize keeps the offset it has in that struct. Adding a field anywhere but
 * the end would break that match.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for column reinforcement result parameter settings - version 18.1
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("FD699533-22F3-4573-882F-5054607A5DBE")]

    public struct RColumnReinforcementParameters_V181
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
        /// <summary>
        /// Stored inline as a whole RRCColumnCapacityDesignParams, so its size sets the offset of
        /// CBDetailingRules and of every field after it.
        /// </summary>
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
        /// <summary>
        /// Appended after AggregateSize; this is the only field this struct adds to
        /// RColumnReinforcementParameters_V173.
        /// </summary>
        public
    global::AxisVM.ELongBoolean FireResistDef;
    }
}
