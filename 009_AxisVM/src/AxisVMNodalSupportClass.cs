/*
 * Wraps one nodal support object from a COM server. Stiffnesses, nonlinearity and resistances
 * travel as three structs passed by [In, Out] ref, so values go to the COM side and may come back
 * changed. The DefineAs methods take those three structs plus a node ID and, by variant, nothing
 * more, a beam ID, an edge given by a line with two surfaces and two domains, or a reference ID.
 * Get and Set pairs handle each struct on its own, and further getters fill stiffness-calculation
 * and pad-footing structs. NodeId can only be read.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// No event source interface is declared here, unlike the collection classes. ComImport binds
    /// construction to the COM class under this Guid.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("5D1DF3D6-4990-43F4-B4C8-8B10527BE737")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    public class AxisVMNodalSupportClass : IAxisVMNodalSupport, AxisVMNodalSupport
    {
        /// <summary>
        /// Because each struct is passed by [In, Out] ref, it is marshalled to the COM call and its
        /// contents are visible to the caller afterwards, so the passed structs may hold changed
        /// values on return.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(211)]
        public virtual extern int DefineAsNodalGlobal([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(212)]
        public virtual extern int DefineAsNodalBeamRelative([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId, [In] int BeamId);
        /// <summary>
        /// The edge is identified by a line, then two surfaces, then two domains, all plain ints.
        /// Swapping any two of them still compiles but passes the wrong IDs to the positional COM
        /// signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(213)]
        public virtual extern int DefineAsNodalEdgeRelative([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId, [In] int LineId, [In] int SurfaceId1, [In] int SurfaceId2, [In] int DomainId1, [In] int DomainId2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(214)]
        public virtual extern int DefineAsNodalReference([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId, [In] int ReferenceId);
        /// <summary>
        /// C# requires a ref argument to be definitely assigned, so the caller must pass an
        /// initialized struct even to a getter, and the COM side fills it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(217)]
        public virtual extern int GetStiffnesses([In, Out] ref RStiffnesses Value);
        /// <summary>
        /// The setter also takes its struct by [In, Out] ref, so the struct passed in may be
        /// rewritten when the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(218)]
        public virtual extern int SetStiffnesses([In, Out] ref RStiffnesses Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(219)]
        public virtual extern int GetNonLinearity([In, Out] ref RNonLinearity Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]
        public virtual extern int SetNonLinearity([In, Out] ref RNonLinearity Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(221)]
        public virtual extern int GetResistances([In, Out] ref RResistances Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(222)]
        public virtual extern int SetResistances([In, Out] ref RResistances Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(229)]
        public virtual extern int GetStiffnessCalcParams([In, Out] ref RNodalSupportStiffParams Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(230)]
        public virtual extern int SetStiffnessCalcParams([In, Out] ref RNodalSupportStiffParams Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(233)]
        public virtual extern int GetFootingDimensions([In, Out] ref RPadFootingDimensions Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(234)]
        public virtual extern int GetFootingParams([In, Out] ref RPadFootingParams Params);
        /// <summary>
        /// GetFootingParams_V153 fills a different struct type from GetFootingParams and has its
        /// own DispId, so the two are separate COM entry points.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(235)]
        public virtual extern int GetFootingParams_V153([In, Out] ref RPadFootingParams_V153 Params);
        /// <summary>
        /// NodeId has no setter, so within this class the node can only be given through the
        /// DefineAs methods' NodeId argument.
        /// </summary>
        [DispId(250)]
        public virtual extern int NodeId { [MethodImpl(MethodImplOptions.InternalCall)] get; }
    }
}
