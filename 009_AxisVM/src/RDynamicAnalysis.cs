/*
 * Carries dynamic analysis settings as one sequential, 8-byte-packed struct. It holds four Int32
 * ids, time-step data, the doubles a and b, mass options, nonlinearity and iteration switches, and
 * three convergence values, each with an enable flag. A saving interval and a damping flag follow.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("6C710871-E3AB-4575-AD44-D1A11BDED19D")]

    public struct RDynamicAnalysis
    {
        public
    System.Int32 LoadCase;
        public
    System.Int32 StaticLoadCase;
        public
    System.Int32 LoadCombination;
        public
    System.Int32 TimeIncrementFunctionId;
        /// <summary>
        /// With 8-byte packing, the four Int32 ids fill offsets 0 to 15, TimeIncrement takes 16 to
        /// 23 and NumberOfIncrements takes 24 to 27. Four padding bytes then place a at offset 32.
        /// </summary>
        public
    System.Double TimeIncrement;
        public
    System.Int32 NumberOfIncrements;
        public
    System.Double a;
        public
    System.Double b;
        public
    global::AxisVM.EMassMatrixType MassMatrixType;
        /// <summary>
        /// RDynamicAnalysis_V162 has no field here after MassMatrixType, so the two structs diverge
        /// from this offset on and cannot be read as one another.
        /// </summary>
        public
    global::AxisVM.ELongBoolean ConvertLoadsToMasses;
        public
    global::AxisVM.ELongBoolean ConcentratedMasses;
        public
    global::AxisVM.ELongBoolean ConvertConcentratedMassesToLoads;
        public
    global::AxisVM.EMassControl MassControl;
        public
    global::AxisVM.ELongBoolean ElementMasses;
        public
    global::AxisVM.ELongBoolean MaterialNonLinearity;
        public
    global::AxisVM.ELongBoolean GeometricNonLinearity;
        public
    global::AxisVM.ELongBoolean PerformIterations;
        public
    System.Int32 Iterations;
        public
    System.Double DisplacementConvergenceValue;
        public
    System.Double ForceConvergenceValue;
        public
    System.Double WorkConvergenceValue;
        public
    global::AxisVM.ELongBoolean EnableDisplacementConvergence;
        public
    global::AxisVM.ELongBoolean EnableForceConvergence;
        public
    global::AxisVM.ELongBoolean EnableWorkConvergence;
        public
    global::AxisVM.ELongBoolean ContinueWithoutConvergence;
        public
    System.Double SavingInterval;
        public
    global::AxisVM.ELongBoolean LoadsAndNodalMassesForDamping;
    }
}
