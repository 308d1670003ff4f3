/*
 * Declares the managed COM view of an external reinforced-concrete beam design member list and of
 * two event sources. Client code calls IAxisVMRCBeamDesignMembers through a runtime-callable
 * wrapper. It adds members from design parameter records plus line IDs, then reads, changes,
 * selects or removes them by integer index, one at a time or in bulk. Bulk calls take an Int32
 * index array and exchange records or nested arrays. Each events interface carries one
 * Error(Index, ErrCode) callback, and the matching delegates give .NET handlers the same
 * signature.
 */
namespace AxisVM
{
    /// <summary>
    /// ComImport makes the runtime wrap the external object instead of creating a managed one.
    /// FDual means early-bound callers reach members through vtable slots taken in declaration
    /// order, so reordering or inserting members here would send calls to the wrong slot.
    /// Late-bound callers go through the DispId values instead.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FDual | global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [global::System.Runtime.InteropServices.Guid("73884793-64C7-4196-9C69-DEC6D74EAE3C")]
    public interface IAxisVMRCBeamDesignMembers
    {
        /// <summary>
        /// LineIds is marshaled as a SAFEARRAY of VT_I4, so callers pass an Int32[]. The parameter
        /// record goes in by value, and the int result is whatever the host returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(201)]
        int Add([global::System.Runtime.InteropServices.In] RRCBeamDesignParameters_V27 DesignParameters, [global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array LineIds);

        /// <summary>
        /// DesignParametersArray travels as a SAFEARRAY of RRCBeamDesignParameters_V27 records.
        /// LineIDArrays is a SAFEARRAY of VARIANTs, so each element is a boxed inner array: from
        /// .NET, pass an object[] whose items are int[], for example { new[] {3, 4}, new[] {7} }.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(202)]
        int BulkAdd([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RRCBeamDesignParameters_V27))] global::System.Array DesignParametersArray, [global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_VARIANT)] global::System.Array LineIDArrays);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(203)]
        int Clear();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(204)]
        int Delete([global::System.Runtime.InteropServices.In] int Index);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(205)]
        int DeleteSelected();

        /// <summary>
        /// Select and ClearSelFirst are ELongBoolean values rather than bool, so they cross the
        /// boundary as the enum's integer values. DeleteSelected takes no arguments, so what it
        /// removes depends on the selection state held by the host object, which this call can
        /// change.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(208)]
        int SelectArray([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array Indices, [global::System.Runtime.InteropServices.In] ELongBoolean Select, [global::System.Runtime.InteropServices.In] ELongBoolean ClearSelFirst);

        /// <summary>
        /// The out array comes back as a System.Array holding VT_I4 elements, so cast it to int[]
        /// before indexing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(209)]
        int GetLineIds([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array LineIDArray);

        /// <summary>
        /// Each element of LineIDArrays is a VARIANT wrapping its own Int32 array, so it must be
        /// cast element by element. The outer array is filled by the callee.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(210)]
        int BulkGetLineIDs([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array Indices, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_VARIANT)] out global::System.Array LineIDArrays);

        /// <summary>
        /// The record is returned by value. To change one field, fetch the record, modify the copy,
        /// and pass it back through SetDesignParameters with the same Index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(211)]
        int GetDesignParameters([global::System.Runtime.InteropServices.In] int Index, out RRCBeamDesignParameters_V27 RCBeamDesignParameters);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(212)]
        int SetDesignParameters([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.In] RRCBeamDesignParameters_V27 RCBeamDesignParameters);

        /// <summary>
        /// Indices is an Int32 array, and DesignParametersArray comes back as a SAFEARRAY of
        /// RRCBeamDesignParameters_V27 records.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(213)]
        int BulkGetDesignParameters([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array Indices, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RRCBeamDesignParameters_V27))] out global::System.Array DesignParametersArray);

        /// <summary>
        /// Both arrays go in as SAFEARRAYs: Indices as VT_I4, and the records as VT_RECORD of
        /// RRCBeamDesignParameters_V27, so callers build an array of that struct type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(214)]
        int BulkSetDesignParameters([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array Indices, [global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RRCBeamDesignParameters_V27))] global::System.Array DesignParametersArray);

        /// <summary>
        /// SupportParameters is a SAFEARRAY of RRCBeamSupports records for one Index, so a single
        /// member yields an array of support records rather than one struct.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(215)]
        int GetRCBeamSupportParameters([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RRCBeamSupports))] out global::System.Array SupportParameters);

        /// <summary>
        /// The array passed in must hold RRCBeamSupports structs, because the marshaler is told its
        /// element type is that record.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(216)]
        int SetRCBeamSupportParameters([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RRCBeamSupports))] global::System.Array SupportParameters);

        /// <summary>
        /// Nesting here is one level deeper than in GetRCBeamSupportParameters. The outer array
        /// holds VARIANTs, each wrapping an RRCBeamSupports record array for one entry of Indices.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(217)]
        int BulkGetRCBeamSupportParameters([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array Indices, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_VARIANT)] out global::System.Array SupportParameterArrays);

        /// <summary>
        /// Callers pass an object[] whose items are RRCBeamSupports[] arrays, because the outer
        /// SAFEARRAY is VT_VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(218)]
        int BulkSetRCBeamSupportParameters([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array Indices, [global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_VARIANT)] global::System.Array SupportParameterArrays);
    }

    /// <summary>
    /// ComVisible(false) keeps this delegate out of COM type information. Its parameter list
    /// mirrors IAxisVMRCBeamDesignMembersEvents.Error, so .NET handlers receive the same Index and
    /// ErrCode values.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMRCBeamDesignMembersEvents_ErrorEventHandler([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.In] int ErrCode);

    /// <summary>
    /// InterfaceIsIDispatch means callbacks arrive through IDispatch::Invoke and are matched by
    /// DispId, not by slot. The GUID distinguishes this source interface from the results events
    /// interface below, even though their shape is identical.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.InterfaceType(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [global::System.Runtime.InteropServices.Guid("E6C7D669-D1DE-45DF-A925-7A49F40EE1E8")]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMRCBeamDesignMembersEvents
    {
        /// <summary>
        /// Dispatched as DispId 201, so this number must match the one the source fires. Index and
        /// ErrCode are plain Int32 values passed in.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(201)]
        void Error([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.In] int ErrCode);
    }

    /// <summary>
    /// Same signature as the members error delegate, but bound to IAxisVMRCBeamDesignResultsEvents,
    /// so handlers for the two sources stay separate types.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMRCBeamDesignResultsEvents_ErrorEventHandler([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.In] int ErrCode);

    /// <summary>
    /// A dispatch-only source interface like the members one; only its GUID tells a sink which
    /// object it is subscribing to.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.InterfaceType(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [global::System.Runtime.InteropServices.Guid("0C8D042E-4236-4DF8-8A73-AF4D5BBA720F")]
    public interface IAxisVMRCBeamDesignResultsEvents
    {
        /// <summary>
        /// Fired through DispId 201 with the same Index and ErrCode pair as the members Error
        /// callback.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(201)]
        void Error([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.In] int ErrCode);
    }
}
