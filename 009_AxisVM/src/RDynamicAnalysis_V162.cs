using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// properties of dynamic analysis V16.2
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("2F9B863D-189F-4825-AD90-17C3B92F3E71")]

    public struct RDynamicAnalysis_V162
    {
        /// <summary>
        /// id of the load case
        /// </summary>
        public
    System.Int32 LoadCase;
        /// <summary>
        /// id of the static load case
        /// </summary>
        public
    System.Int32 StaticLoadCase;
        /// <summary>
        /// id of the load combination
        /// </summary>
        public
    System.Int32 LoadCombination;
        /// <summary>
        /// id of the time increment function
        /// </summary>
        public
    System.Int32 TimeIncrementFunctionId;
        /// <summary>
        /// time increment
        /// </summary>
        public
    System.Double TimeIncrement;
        /// <summary>
        /// number of increments
        /// </summary>
        public
    System.Int32 NumberOfIncrements;
        /// <summary>
        /// damping factor
        /// </summary>
        public
    System.Double a;
        /// <summary>
        /// damping factor
        /// </summary>
        public
    System.Double b;
        /// <summary>
        /// mass matrix type
        /// </summary>
        public
    global::AxisVM.EMassMatrixType MassMatrixType;
        /// <summary>
        /// are masses of concentrated masses included in the analysis or not
        /// </summary>
        public
    global::AxisVM.ELongBoolean ConcentratedMasses;
        /// <summary>
        /// convert concentrated masses to loads in the time function
        /// </summary>
        public
    global::AxisVM.ELongBoolean ConvertConcentratedMassesToLoads;
        /// <summary>
        /// element considered in the analysis
        /// </summary>
        public
    global::AxisVM.EMassControl MassControl;
        /// <summary>
        /// masses of elements included or not
        /// </summary>
        public
    global::AxisVM.ELongBoolean ElementMasses;
        /// <summary>
        /// are material nonlinearities taken into account
        /// </summary>
        public
    global::AxisVM.ELongBoolean MaterialNonLinearity;
        /// <summary>
        /// are geometry nonlinearities taken into account
        /// </summary>
        public
    global::AxisVM.ELongBoolean GeometricNonLinearity;
        /// <summary>
        /// are iterations performed
        /// </summary>
        public
    global::AxisVM.ELongBoolean PerformIterations;
        /// <summary>
        /// max. iteration number
        /// </summary>
        public
    System.Int32 Iterations;
        /// <summary>
        /// displacement convergence value in meter if iterations are on
        /// </summary>
        public
    System.Double DisplacementConvergenceValue;
        /// <summary>
        /// force convergence value in Newton if iterations are on
        /// </summary>
        public
    System.Double ForceConvergenceValue;
        /// <summary>
        /// work convergence value in Joules if iterations are on
        /// </summary>
        public
    System.Double WorkConvergenceValue;
        /// <summary>
        /// convergence based on displacements
        /// </summary>
        public
    global::AxisVM.ELongBoolean EnableDisplacementConvergence;
        /// <summary>
        /// convergence based on forces
        /// </summary>
        public
    global::AxisVM.ELongBoolean EnableForceConvergence;
        /// <summary>
        /// convergence based on work
        /// </summary>
        public
    global::AxisVM.ELongBoolean EnableWorkConvergence;
        /// <summary>
        /// continue calculation of if no convergence achieved after the max. no. of iterations
        /// </summary>
        public
    global::AxisVM.ELongBoolean ContinueWithoutConvergence;
        /// <summary>
        /// interval of saving results as fraction of time increment
        /// </summary>
        public
    System.Double SavingInterval;
        /// <summary>
        /// are loads or nodal masses used for damping
        /// </summary>
        public
    global::AxisVM.ELongBoolean LoadsAndNodalMassesForDamping;
        /// <summary>
        /// convert static nodal loads to masses. If mass is defined in point, then it is used instead of load conversion.
        /// </summary>
        public
    global::AxisVM.ELongBoolean LoadsToMasses;
        /// <summary>
        /// rolling mass node id
        /// </summary>
        public
    System.Int32 NodeId;
        /// <summary>
        /// rolling axis
        /// </summary>
        public
    global::AxisVM.EAxis Axis;
        /// <summary>
        /// strain increment constraint
        /// </summary>
        public
    global::AxisVM.ELongBoolean StrainIncAutoConstraint;
        /// <summary>
        /// displacement increment constraint
        /// </summary>
        public
    global::AxisVM.ELongBoolean DisplacemetIncConstraint;
        /// <summary>
        /// displacement constraint value
        /// </summary>
        public
    System.Double DIC_Displacement;
        /// <summary>
        /// rotation constraint value
        /// </summary>
        public
    System.Double DIC_Rotation;
        /// <summary>
        /// type of the dynamic load interpolation
        /// </summary>
        public
    global::AxisVM.EDynAnalDLI DynLoadInterpolation;
        /// <summary>
        /// to prepare body load excitation, zero out the final speed after the analysis completes (3DOF only)
        /// </summary>
        public
    global::AxisVM.ELongBoolean ZeroFinalSpeed;
        /// <summary>
        /// to prepare body load excitation, zero out the final displacement after the analysis completes (3DOF only)
        /// </summary>
        public
    global::AxisVM.ELongBoolean ZeroFinalDisplacement;
    }
}
