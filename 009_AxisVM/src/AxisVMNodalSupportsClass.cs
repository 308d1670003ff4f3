/*
 * Exposes the nodal-support collection of a COM server, with every call forwarded to the COM
 * object. Items are reached by Index through the default indexer, which returns an
 * AxisVMNodalSupport wrapper. Count and SelCount are read-only sizes. Selection is read and
 * written per index, and the selected IDs can be fetched as an array or removed with
 * DeleteSelected. Supports are added either with three separate stiffness, nonlinearity and
 * resistance structs or, in the _V153 methods and AddIsolator, with one spring-parameter struct.
 * The add variants differ in the IDs they take: global, beam, edge, reference or local.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// Events from the COM object are raised through the IAxisVMNodalSupportsEvents source
    /// interface. Its name string is ended by null characters, as the ComSourceInterfaces list
    /// format requires.
    /// </summary>
    [Guid("BC82CBC3-CB93-4C28-B676-045E5F71E89A")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComSourceInterfaces("AxisVM.IAxisVMNodalSupportsEvents\0\0")]
    [ComImport]
    public class AxisVMNodalSupportsClass : IAxisVMNodalSupports, AxisVMNodalSupports, IAxisVMNodalSupportsEvents_Event
    {
        /// <summary>
        /// get_Selected and set_Selected share DispId 203 because they are the get and put halves
        /// of one indexed COM property. C# cannot declare a named property with an index, so the
        /// property appears here as two methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        public virtual extern ELongBoolean get_Selected([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        public virtual extern void set_Selected([In] int Index, [In] ELongBoolean Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        public virtual extern int Delete([In] int Index);
        /// <summary>
        /// DeleteSelected takes no arguments, so what it removes depends on selection state held by
        /// the COM object, such as state set through set_Selected.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        public virtual extern int DeleteSelected();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(207)]
        public virtual extern int AddNodalGlobal([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(208)]
        public virtual extern int AddNodalBeamRelative([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId, [In] int BeamId);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        public virtual extern int AddNodalEdgeRelative([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId, [In] int LineId, [In] int SurfaceId1, [In] int SurfaceId2, [In] int DomainId1, [In] int DomainId2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]
        public virtual extern int AddNodalReference([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId, [In] int ReferenceId);
        /// <summary>
        /// ItemIds arrives as a SAFEARRAY of VT_I4, so its elements are 32-bit ints. It is typed as
        /// System.Array, so read its bounds with GetLowerBound(0) and GetUpperBound(0) instead of
        /// assuming a zero start.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(211)]
        public virtual extern int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array ItemIds);
        /// <summary>
        /// This is another indexed property getter and has no matching setter in this class. It
        /// returns ELongBoolean rather than bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(212)]
        public virtual extern ELongBoolean get_HaveStiffnessCalcParams([In] int Index);
        /// <summary>
        /// Index picks the support, and its matrix is written into the caller's RMatrix3x3 through
        /// the by-ref struct.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(213)]
        public virtual extern int GetTrMatrix([In] int Index, [In, Out] ref RMatrix3x3 Value);
        /// <summary>
        /// AddNodalLocal takes the node ID followed by two reference IDs, ReferenceIdx and then
        /// ReferenceIdz. The order matters because all three are plain ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(214)]
        public virtual extern int AddNodalLocal([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId, [In] int ReferenceIdx, [In] int ReferenceIdz);
        /// <summary>
        /// The _V153 adders use one RNodalSupportSpringParams struct in place of the three separate
        /// structs. Their trailing ID arguments match the three-struct adders in order, so a call
        /// can be ported by swapping only the struct arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(215)]
        public virtual extern int AddNodalGlobal_V153([In, Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(216)]
        public virtual extern int AddNodalBeamRelative_V153([In, Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId, [In] int BeamId);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(217)]
        public virtual extern int AddNodalEdgeRelative_V153([In, Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId, [In] int LineId, [In] int SurfaceId1, [In] int SurfaceId2, [In] int DomainId1, [In] int DomainId2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(218)]
        public virtual extern int AddNodalReference_V153([In, Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId, [In] int ReferenceId);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(219)]
        public virtual extern int AddNodalLocal_V153([In, Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId, [In] int ReferenceIdx, [In] int ReferenceIdz);
        /// <summary>
        /// AddIsolator takes the same spring-parameter struct but only a node ID, with no beam,
        /// edge or reference IDs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]
        public virtual extern int AddIsolator([In, Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId);

        /// <summary>
        /// DispId 0 makes this indexer the COM default member. The result is marshalled as an
        /// interface and surfaces as an AxisVMNodalSupport wrapper.
        /// </summary>
        [DispId(0)]
        public virtual extern AxisVMNodalSupport this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Count and SelCount can only be read. Their DispIds 250 and 251 must match the COM type,
        /// so renumbering them would break late-bound callers.
        /// </summary>
        [DispId(250)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(251)]
        public virtual extern int SelCount { [MethodImpl(MethodImplOptions.InternalCall)] get; }
    }
}
