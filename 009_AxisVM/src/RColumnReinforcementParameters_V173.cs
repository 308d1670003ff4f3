/*
 * Repeats every field of RColumnReinforcementParameters with the same names, types and order, then
 * appends AggregateSize. With sequential layout and 8-byte packing, the shared fields through
 * ShearRhoFactor have identical offsets in both structs. That match holds only while both field
 * lists stay in step.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for column reinforcement result parameter settings - version 17.3
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("2AD290D2-EAF8-4DD3-8297-9DA3333ECC46")]

    public struct RColumnReinforcementParameters_V173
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
        /// <summary>
        /// The only field beyond RColumnReinforcementParameters; it is placed last so that no
        /// earlier offset moves.
        /// </summary>
        public
    System.Double AggregateSize;
    }
}
