/*
 * Exposes a COM-created node collection to managed code. Each member is an extern stub marked
 * InternalCall with runtime code type, so a call passes straight to the COM object, and the
 * attributes alone decide how arguments cross. Scalars go by value, coordinates and nodes travel
 * as RPoint3d or RNode records, index and result lists move as SAFEARRAYs of 32-bit integers, and
 * text moves as BSTR. No state is kept on the managed side, so any required order of calls is set
 * by the COM object alone.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Because of ComImport, writing new AxisVMNodesClass() asks COM to create the object
    /// registered under this Guid, which FCanCreate allows. ClassInterfaceType.None means only the
    /// listed interfaces are exposed. ComSourceInterfaces wires the IAxisVMNodesEvents source so
    /// that handlers can attach through IAxisVMNodesEvents_Event.
    /// </summary>
    [Guid("AEC790CD-C7FF-430D-89CC-BF900D93B3DB"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces(typeof(IAxisVMNodesEvents)), ComImport]
    public class AxisVMNodesClass : IAxisVMNodes, AxisVMNodes, IAxisVMNodesEvents_Event
    {
        // Methods
        [DispId(0xcd), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Add([In] double x, [In] double y, [In] double z);
        /// <summary>
        /// The DispId values identify members for late-bound IDispatch callers. Changing one would
        /// send those callers to a different member, so keep them as they are.
        /// </summary>
        [DispId(0xce), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddWithDOF([In] double x, [In] double y, [In] double z, [In] int dof);
        /// <summary>
        /// Coords must be an Array whose elements are RPoint3d, because it is marshaled as a
        /// SAFEARRAY of VT_RECORD. ItemData is out, so the COM side creates that array and the
        /// marshaler hands it back as a managed Array of Int32. Any array the caller assigned
        /// beforehand is replaced.
        /// </summary>
        [DispId(0xe6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int BulkAdd([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] Array Coords, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemData);
        /// <summary>
        /// The declared subtype is VT_I4, so Indexes must hold Int32 elements. Build it as int[],
        /// not long[] or object[].
        /// </summary>
        [DispId(0xed), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int BulkDelete([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array Indexes);
        /// <summary>
        /// Two arrays cross in opposite directions here. Indexes is an input SAFEARRAY of Int32,
        /// and Coords comes back as a new SAFEARRAY of RPoint3d records.
        /// </summary>
        [DispId(0xe7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int BulkGetCoord([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array Indexes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array Coords);
        [DispId(0xe8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int BulkGetDOF([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array Indexes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array DOFs);
        [DispId(0xee), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int BulkGetUIDs([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array Indexes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array UIDs);
        /// <summary>
        /// Value is an ELongBoolean enum passed by value. It is one flag applied to the whole call,
        /// not one flag per index.
        /// </summary>
        [DispId(0xec), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int BulkSelect([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array Indexes, [In] ELongBoolean Value);
        /// <summary>
        /// Both arrays are inputs of Int32 elements. Neither is written back, so the caller's
        /// arrays stay as they were.
        /// </summary>
        [DispId(0xe9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int BulkSetDOF([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array Indexes, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array DOFs);
        [DispId(0xea), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int BulkSetNodeCoord([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array Indexes, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] Array Coords);
        [DispId(0xdf), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Check([In] double Eps, [In] ELongBoolean Delete, [In] ELongBoolean Repaint);
        /// <summary>
        /// The two out parameters come back as two separate Int32 arrays, each created on the COM
        /// side.
        /// </summary>
        [DispId(0xef), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int CheckWithReplacedLineUIDs([In] double Eps, [In] ELongBoolean Repaint, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array UIDsBefore, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array UIDsAfter);
        [DispId(0xd5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Clear();
        [DispId(0xcf), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Delete([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe0)]
        public virtual extern int DeleteNameOfAllNodes();
        [DispId(0xd1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int DeleteSelected();
        [DispId(210), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetConnectedLines([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LineIdxList);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd3)]
        public virtual extern int GetConnectedSurfaces([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array SurfaceIdxList);
        /// <summary>
        /// Because the parameter is ref, Value must be assigned before the call. With [In, Out],
        /// the struct is copied to the COM side and copied back, so the caller's variable holds
        /// whatever the COM side leaves in it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd6)]
        public virtual extern int GetNode([In] int Index, [In, Out] ref RNode Value);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdb)]
        public virtual extern int GetNodeCoord([In] int Index, [In, Out] ref RPoint3d Value);
        [DispId(0xeb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetNodeLines([In] int NodeId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LineIds);
        [DispId(0xd9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemIds);
        /// <summary>
        /// Each call produces two independent arrays: ItemIds as Int32 values and Items as RNode
        /// records.
        /// </summary>
        [DispId(0xdd), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSelectedNodes([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNode))] out Array Items);
        [DispId(0xd0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int IndexOf([In] double x, [In] double y, [In] double z, [In] double Eps, [In] int StartIndex);
        [DispId(0xe5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int RemoveSelectedIntermedNodes();
        /// <summary>
        /// FormatStr is marshaled as a BSTR. The marshaler allocates that copy and frees it after
        /// the call, so the managed string is never touched.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xde)]
        public virtual extern int RenameSelectedNodes([In] int NewBase, [In, MarshalAs(UnmanagedType.BStr)] string FormatStr);
        [DispId(0xd4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SelectAll([In] ELongBoolean Select);
        /// <summary>
        /// Although this is a setter, its parameter is marked [In, Out] ref. Any change the COM
        /// side makes to Value is therefore copied back into the caller's struct.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd7)]
        public virtual extern int SetNode([In] int Index, [In, Out] ref RNode Value);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdc)]
        public virtual extern int SetNodeCoord([In] int Index, [In, Out] ref RPoint3d Value);

        // Properties
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe2)]
        public virtual extern int get_IndexOfUID([In] int UID);
        /// <summary>
        /// C# cannot declare a named property that takes an index, so indexed properties appear as
        /// get_ and set_ methods and are called as ordinary methods. The returned BSTR is turned
        /// into a managed string, and the marshaler then frees the BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xda)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Name([In] int Index);
        [DispId(0xe1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_UID([In] int Index);
        /// <summary>
        /// Count is the only plain property in the class. The InternalCall attribute sits on its
        /// getter, so every read goes to the COM object and the value is never cached.
        /// </summary>
        [DispId(240)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// get_Selected and set_Selected carry different DispIds, 241 and 242. Late-bound callers
        /// therefore see two separate methods, not one property with a get and a put.
        /// </summary>
        [DispId(241)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ELongBoolean get_Selected([In] int Index);
        /// <summary>
        /// The setter returns nothing, so it gives no result value for the caller to check.
        /// </summary>
        [DispId(242)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Selected([In] int Index, [In] ELongBoolean Value);
    }
}
