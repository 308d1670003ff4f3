/*
 * Bundles column reinforcement settings into one value type for marshalling, with sequential
 * layout and 8-byte packing. It holds integer ids, inline nested structs for checking, stirrup
 * spacing, diameters, zones and capacity design, ELongBoolean flags and doubles. Field order and
 * field sizes together fix the binary layout, so moving, inserting or retyping a field shifts
 * every later offset.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// structure for column reinforcement result parameter settings
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("7DE44155-93F1-4F7F-BD71-D7E49A33C055")]

    public struct RColumnReinforcementParameters
    {
        public
    System.Int32 ColumnRebarsId;
        public
    System.Int32 ConcreteMaterialId;
        public
    System.Int32 RebarSteelGradeId;
        /// <summary>
        /// Embedded by value, so the whole of RColumnCheckingParameters sits inline here and its
        /// size sets the offset of fse and every later field.
        /// </summary>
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
        /// <summary>
        /// StirrupSpacing, StirrupDiameters and StirrupZones lie inline in this order; the zones
        /// struct holds only sz_bottom and sz_middle, so it is shorter than the other two.
        /// </summary>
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
    }
}
