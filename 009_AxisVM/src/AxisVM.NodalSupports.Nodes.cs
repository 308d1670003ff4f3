/*
 * Declares managed COM interop views of two object collections, nodal supports and nodes, so that
 * .NET code can call into a COM server through them. Each collection has a dual interface whose
 * calls pass through the runtime's COM marshalling. Each also has a dispatch-only event interface
 * and three delegate types with the same shapes as its Cleared, Deleted and Error methods. No
 * method bodies exist here: the attributes alone tell the runtime how to reach each member (by
 * vtable slot or DispId) and how to convert structs, strings and SAFEARRAYs across the boundary.
 */
namespace AxisVM {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The runtime queries the COM object for this Guid. Because the interface is ComImport and has
    /// no InterfaceType attribute, it is treated as dual, so the order of its members fixes their
    /// vtable slots. Moving or inserting a member shifts every later early-bound call onto the
    /// wrong native function.
    /// </summary>
    [Guid("7FE0D2BD-254C-45DF-BC1D-454A8CA882F7")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMNodalSupports
    {
        /// <summary>
        /// The get_/set_ pair shares DispId 0xcb, so for late-bound callers they are the
        /// property-get and property-put of one indexed Selected member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0xcb)]
        ELongBoolean get_Selected([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0xcb)]
        void set_Selected([In] int Index, [In] ELongBoolean Value);
        /// <summary>
        /// None of these members has PreserveSig, so the runtime checks each native HRESULT. A
        /// failure HRESULT is raised as an exception, and the int seen here is the server's retval.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcd)]
        int Delete([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xce)]
        int DeleteSelected();
        /// <summary>
        /// The three structs are [In, Out] by reference: the marshaller copies them to the server
        /// and copies back whatever the server writes. Callers should expect their Stiffnesses,
        /// NonLinearity and Resistances variables may change after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcf)]
        int AddNodalGlobal([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId);
        /// <summary>
        /// This has the same shape as AddNodalGlobal plus a BeamId passed by value, and the struct
        /// arguments behave the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd0)]
        int AddNodalBeamRelative([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId, [In] int BeamId);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd1)]
        int AddNodalEdgeRelative([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId, [In] int LineId, [In] int SurfaceId1, [In] int SurfaceId2, [In] int DomainId1, [In] int DomainId2);
        /// <summary>
        /// DispId 210 is written in decimal while its neighbours use hex. It equals 0xd2, so the
        /// sequence 0xcf to 0xd6 stays unbroken.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]
        int AddNodalReference([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId, [In] int ReferenceId);
        /// <summary>
        /// The server's SAFEARRAY of VT_I4 comes back as a managed Array of Int32. The marshaller
        /// assigns the out parameter, so the caller need not create an array first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd3)]
        int GetSelectedItemIds([Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemIds);
        /// <summary>
        /// No set_ counterpart exists, so through IDispatch this indexed member can only be read.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0xd4)]
        ELongBoolean get_HaveStiffnessCalcParams([In] int Index);
        /// <summary>
        /// Because the matrix is passed by reference in both directions, the caller's prior struct
        /// contents are sent too, and the result lands in the same variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd5)]
        int GetTrMatrix([In] int Index, [In, Out] ref RMatrix3x3 Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd6)]
        int AddNodalLocal([In, Out] ref RStiffnesses Stiffnesses, [In, Out] ref RNonLinearity NonLinearity, [In, Out] ref RResistances Resistances, [In] int NodeId, [In] int ReferenceIdx, [In] int ReferenceIdz);
        /// <summary>
        /// The _V153 members mirror the five earlier Add methods but carry one
        /// RNodalSupportSpringParams struct instead of the three separate structs. Their DispIds
        /// 0xd7 to 0xdb follow straight after AddNodalLocal's 0xd6.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd7)]
        int AddNodalGlobal_V153([In, Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd8)]
        int AddNodalBeamRelative_V153([In, Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId, [In] int BeamId);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd9)]
        int AddNodalEdgeRelative_V153([In, Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId, [In] int LineId, [In] int SurfaceId1, [In] int SurfaceId2, [In] int DomainId1, [In] int DomainId2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xda)]
        int AddNodalReference_V153([In, Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId, [In] int ReferenceId);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xdb)]
        int AddNodalLocal_V153([In, Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId, [In] int ReferenceIdx, [In] int ReferenceIdz);
        /// <summary>
        /// DispId 220 is 0xdc, continuing after AddNodalLocal_V153 at 0xdb. It takes the same
        /// single spring-parameter struct with only a node id.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]
        int AddIsolator([In, Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId);
        /// <summary>
        /// DispId 0 is the COM default member, so late-bound callers can index the collection
        /// directly. The returned interface pointer is wrapped as an AxisVMNodalSupport object.
        /// </summary>
        [DispId(0)]
        AxisVMNodalSupport this[[In] int Index] { [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Count and SelCount sit at 250 and 251 (0xfa, 0xfb), set apart from the method DispId
        /// range.
        /// </summary>
        [DispId(250)]
        int Count { get; }
        [DispId(251)]
        int SelCount { get; }
    }

    /// <summary>
    /// With InterfaceIsIDispatch the server reaches these members only through IDispatch::Invoke.
    /// Here the DispIds, not the member order, must match the numbers the server invokes.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("281E3A63-437E-4D72-8C81-0D23F0F0C3C6")]
    [ComImport]
    public interface IAxisVMNodalSupportsEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xc9)]
        void Cleared();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xca)]
        void Deleted([In] int Index);
        /// <summary>
        /// Error reuses 0xcb, the same number as Selected on IAxisVMNodalSupports. DispIds are
        /// scoped per interface, so the two do not clash.
        /// </summary>
        [DispId(0xcb)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Error([In] int Index, [In] int ErrorCode);
    }

    /// <summary>
    /// These delegates copy the event methods' parameter lists exactly, so one handler maps to one
    /// event callback. ComVisible(false) keeps them out of COM type exports.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMNodalSupportsEvents_ClearedEventHandler();

    [ComVisible(false)]
    public delegate void IAxisVMNodalSupportsEvents_DeletedEventHandler([In] int Index);

    [ComVisible(false)]
    public delegate void IAxisVMNodalSupportsEvents_ErrorEventHandler([In] int Index, [In] int ErrorCode);

    /// <summary>
    /// As with IAxisVMNodalSupports, this interface is dual, so its member order is its vtable
    /// layout.
    /// </summary>
    [Guid("4B6FE47B-EA37-41D9-81C4-62593EA5B6AC")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface IAxisVMNodes
    {
        /// <summary>
        /// Coordinates cross as doubles by value. AddWithDOF differs from Add only by the extra int
        /// dof.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcd)]
        int Add([In] double x, [In] double y, [In] double z);
        [DispId(0xce)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddWithDOF([In] double x, [In] double y, [In] double z, [In] int dof);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcf)]
        int Delete([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd0)]
        int IndexOf([In] double x, [In] double y, [In] double z, [In] double Eps, [In] int StartIndex);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd1)]
        int DeleteSelected();
        /// <summary>
        /// DispId 210 is 0xd2. Between SetNode (0xd7) and GetSelectedItemIds (0xd9), 0xd8 is
        /// unused, so the dispatch numbering has a gap there.
        /// </summary>
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetConnectedLines([In] int Index, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LineIdxList);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd3)]
        int GetConnectedSurfaces([In] int Index, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array SurfaceIdxList);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd4)]
        int SelectAll([In] ELongBoolean Select);
        [DispId(0xd5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Clear();
        /// <summary>
        /// GetNode and SetNode both pass RNode by reference in both directions, so even SetNode may
        /// overwrite the caller's struct with what the server returns.
        /// </summary>
        [DispId(0xd6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetNode([In] int Index, [In, Out] ref RNode Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd7)]
        int SetNode([In] int Index, [In, Out] ref RNode Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd9)]
        int GetSelectedItemIds([Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemIds);
        /// <summary>
        /// The marshaller converts the returned BSTR to a managed string and frees it, so callers
        /// handle only the string.
        /// </summary>
        [DispId(0xda)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        string get_Name([In] int Index);
        [DispId(0xdb)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetNodeCoord([In] int Index, [In, Out] ref RPoint3d Value);
        /// <summary>
        /// DispId 220 equals 0xdc.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]
        int SetNodeCoord([In] int Index, [In, Out] ref RPoint3d Value);
        /// <summary>
        /// Two out arrays return: ItemIds as Int32 values and Items as RNode records. The record
        /// subtype lets the marshaller build RNode structs from the SAFEARRAY elements.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xdd)]
        int GetSelectedNodes([Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemIds, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNode))] out Array Items);
        /// <summary>
        /// FormatStr is sent as a BSTR, and a null string crosses as a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xde)]
        int RenameSelectedNodes([In] int NewBase, [MarshalAs(UnmanagedType.BStr), In] string FormatStr);
        /// <summary>
        /// Delete and Repaint are ELongBoolean enum values rather than bool, so they cross as that
        /// enum's underlying integer.
        /// </summary>
        [DispId(0xdf)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Check([In] double Eps, [In] ELongBoolean Delete, [In] ELongBoolean Repaint);
        [DispId(0xe0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int DeleteNameOfAllNodes();
        /// <summary>
        /// These two SpecialName getters pair up: get_UID takes an index and get_IndexOfUID takes a
        /// UID value, and each returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0xe1)]
        int get_UID([In] int Index);
        [DispId(0xe2)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_IndexOfUID([In] int UID);
        /// <summary>
        /// DispIds 0xe3 and 0xe4 are unused between get_IndexOfUID (0xe2) and this member (0xe5).
        /// </summary>
        [DispId(0xe5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int RemoveSelectedIntermedNodes();
        /// <summary>
        /// DispId 230 is 0xe6. Coords must hold RPoint3d elements to match the declared record
        /// subtype, and ItemData returns as an Int32 Array.
        /// </summary>
        [DispId(230)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int BulkAdd([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d)), In] Array Coords, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemData);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xe7)]
        int BulkGetCoord([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In] Array Indexes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d)), Out] out Array Coords);
        [DispId(0xe8)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int BulkGetDOF([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In] Array Indexes, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array DOFs);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xe9)]
        int BulkSetDOF([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array Indexes, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array DOFs);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xea)]
        int BulkSetNodeCoord([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array Indexes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d)), In] Array Coords);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xeb)]
        int GetNodeLines([In] int NodeId, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LineIds);
        /// <summary>
        /// A single Value crosses for the whole Indexes array, not one value per index.
        /// </summary>
        [DispId(0xec)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int BulkSelect([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In] Array Indexes, [In] ELongBoolean Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xed)]
        int BulkDelete([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In] Array Indexes);
        [DispId(0xee)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int BulkGetUIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In] Array Indexes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), Out] out Array UIDs);
        /// <summary>
        /// This returns two separate Int32 arrays, UIDsBefore and UIDsAfter, besides the int
        /// retval.
        /// </summary>
        [DispId(0xef)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CheckWithReplacedLineUIDs([In] double Eps, [In] ELongBoolean Repaint, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), Out] out Array UIDsBefore, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), Out] out Array UIDsAfter);
        /// <summary>
        /// DispId 240 is 0xf0, and Count is declared as a read-only property.
        /// </summary>
        [DispId(240)]
        int Count { get; }
        /// <summary>
        /// Unlike on the nodal support interface, these Selected accessors have no SpecialName and
        /// use distinct DispIds 241 and 242. Through IDispatch they are therefore two separate
        /// members, not one property.
        /// </summary>
        [DispId(241)]
        ELongBoolean get_Selected([In] int Index);
        [DispId(242)]
        void set_Selected([In] int Index, [In] ELongBoolean Value);
    }

    /// <summary>
    /// This is the dispatch-only event interface for nodes, using the same DispIds 0xc9 to 0xcb as
    /// the nodal support events.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("32ADA03B-E552-46A7-A69E-BA8506FB6CA9")]
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMNodesEvents
    {
        [DispId(0xc9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Cleared();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xca)]
        void Deleted([In] int Index);
        [DispId(0xcb)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Error([In] int Index, [In] int ErrorCode);
    }

    /// <summary>
    /// These delegates have the same signatures as the nodal support delegates but are distinct
    /// types. A delegate instance of one type cannot be stored in a variable of the other without
    /// wrapping it.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMNodesEvents_ClearedEventHandler();

    [ComVisible(false)]
    public delegate void IAxisVMNodesEvents_DeletedEventHandler([In] int Index);

    [ComVisible(false)]
    public delegate void IAxisVMNodesEvents_ErrorEventHandler([In] int Index, [In] int ErrorCode);
}
