/*
 * Exposes a COM-created collection of link elements to managed code. No method has a managed body:
 * the runtime forwards each call to the COM object, and records passed by reference can be written
 * back into by the COM side. Elements are added through two separate record types and read or
 * written by integer Index through a third. Selection is handled through a per-index Selected
 * property and bulk calls that delete, select or list items.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Constructing this class activates the COM object named by its Guid. The string given to
    /// ComSourceInterfaces ends with the double null that closes that attribute's list of
    /// event-interface names.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("AxisVM.IAxisVMLinkElementsEvents\0\0"), Guid("A37DC722-0848-4BA7-857D-F38A78DB4ECA")]
    public class AxisVMLinkElementsClass : IAxisVMLinkElements, AxisVMLinkElements, IAxisVMLinkElementsEvents_Event
    {
        /// <summary>
        /// AddNN and AddLL each take their own record type, while GetRec and SetRec exchange
        /// RLinkElementRec. A record read back is therefore not the type passed to either add call.
        /// </summary>
        [DispId(0xc9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddNN([In, Out] ref RNNLinkElementRec NNLinkElementRec);
        [DispId(0xca), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddLL([In, Out] ref RLLLinkElementRec LLLinkElementRec);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcd)]
        public virtual extern int GetRec([In] int Index, [In, Out] ref RLinkElementRec LinkElementRec);
        [DispId(0xce), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetRec([In] int Index, [In, Out] ref RLinkElementRec LinkElementRec);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcf)]
        public virtual extern int Delete([In] int Index);
        [DispId(0xd0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Clear();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd1)]
        public virtual extern ELongBoolean get_Selected([In] int Index);
        /// <summary>
        /// Shares DispId 0xd1 with get_Selected, so late-bound callers see one indexed Selected
        /// property with a get side and a put side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd1)]
        public virtual extern void set_Selected([In] int Index, [In] ELongBoolean Value);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd3)]
        public virtual extern int DeleteSelected();
        [DispId(0xd4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SelectAll([In] ELongBoolean Select);
        /// <summary>
        /// The out VT_I4 SAFEARRAY arrives as a System.Array rather than int[], so callers read it
        /// through Array members such as GetValue or cast it.
        /// </summary>
        [DispId(0xd5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemIds);
    }
}
