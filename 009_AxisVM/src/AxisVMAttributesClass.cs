/*
 * Declares a managed class for a COM object whose members are routed by the runtime to the native
 * server instead of running managed code. Attributes are addressed either by name or by an integer
 * attribute index, and each attribute holds items selected by an item index. Item values cross the
 * boundary as SAFEARRAYs of unsigned bytes, and batch updates pair them with a SAFEARRAY of 32-bit
 * item indexes. Every _vb method repeats an earlier operation but passes its arrays by reference
 * in both directions.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM {

    /// <summary>
    /// Because of ComImport, constructing this class with new asks COM to create the object
    /// registered under the Guid below, so the server must be registered on the machine for
    /// construction to succeed.
    /// </summary>
    [ComImport]
    [Guid("1CA5FCA8-C6C2-4285-B391-452489ACC497")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("AxisVM.IAxisVMAttributesEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMAttributesClass : IAxisVMAttributes, AxisVMAttributes, IAxisVMAttributesEvents_Event {
        /// <summary>
        /// Each DispId ties the method to a member number in the server's dispatch table, so
        /// changing a DispId or a parameter's marshalling breaks the call even though the code
        /// still compiles.
        /// </summary>
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddDefault([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array ItemData);
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetSizeByName([In][MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetSizeByIndex([In] int AttributeIndex);
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int IndexOf([In][MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// ItemData is an out SAFEARRAY allocated by the server, so whatever array the caller held
        /// before is replaced rather than filled in.
        /// </summary>
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetItemByName([In][MarshalAs(UnmanagedType.BStr)] string Name, [In] int ItemIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] out Array ItemData);
        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetItemByIndex([In] int AttributeIndex, [In] int ItemIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] out Array ItemData);
        [DispId(208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetName([In] int AttributeIndex, [MarshalAs(UnmanagedType.BStr)] out string Name);
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int DeleteByName([In][MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int DeleteByIndex([In] int AttributeIndex);
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int FillItemByName([In][MarshalAs(UnmanagedType.BStr)] string Name, [In] int ItemIndex, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array ItemData);
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int FillItemByIndex([In] int AttributeIndex, [In] int ItemIndex, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array ItemData);
        [DispId(213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int FillAllItemsByName([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array ItemData);
        [DispId(214)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int FillAllItemsByIndex([In] int AttributeIndex, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array ItemData);
        /// <summary>
        /// ItemIndexes is marshalled as 32-bit integers and ItemData as bytes; how the bytes are
        /// split across the listed items is decided by the server.
        /// </summary>
        [DispId(215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int FillItemsByName([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array ItemIndexes, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array ItemData);
        [DispId(216)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int FillItemsByIndex([In] int AttributeIndex, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array ItemIndexes, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array ItemData);
        [DispId(217)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetAllItemsByName([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array ItemsData);
        [DispId(218)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetAllItemsByIndex([In] int AttributeIndex, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array ItemsData);
        /// <summary>
        /// The return type is the server's own boolean enumeration rather than System.Boolean, so
        /// callers compare it with ELongBoolean members instead of testing it as a bool.
        /// </summary>
        [DispId(219)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean IsDefaultItemByIndex([In] int AttributeIndex, [In] int ItemIndex);
        [DispId(220)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean IsDefaultItemByName([In][MarshalAs(UnmanagedType.BStr)] string Name, [In] int ItemIndex);
        [DispId(221)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetDefault([In] int AttributeIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] out Array ItemData);
        /// <summary>
        /// This getter and the setter below share DispId 223, which makes them the get and put
        /// halves of one indexed property keyed by the attribute index.
        /// </summary>
        [DispId(223)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean get_InheritDividedElements([In] int AttributeIndex);
        /// <summary>
        /// The new value is passed as ELongBoolean, the same type the getter returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(223)]
        public virtual extern void set_InheritDividedElements([In] int AttributeIndex, [In] ELongBoolean ResultValue);
        /// <summary>
        /// Unlike AddDefault, ItemData here is passed by reference and marshalled In and Out, so
        /// the server gets the caller's array variable and any change it makes is copied back into
        /// that variable after the call.
        /// </summary>
        [DispId(224)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddDefault_vb([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] ref Array ItemData);
        [DispId(225)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int FillItemByName_vb([In][MarshalAs(UnmanagedType.BStr)] string Name, [In] int ItemIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] ref Array ItemData);
        [DispId(226)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int FillItemByIndex_vb([In] int AttributeIndex, [In] int ItemIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] ref Array ItemData);
        [DispId(227)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int FillAllItemsByName_vb([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] ref Array ItemData);
        [DispId(228)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int FillAllItemsByIndex_vb([In] int AttributeIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] ref Array ItemData);
        /// <summary>
        /// Both arrays are by-reference In/Out, so either the index list or the data array may come
        /// back changed from the server.
        /// </summary>
        [DispId(229)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int FillItemsByName_vb([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array ItemIndexes, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] ref Array ItemData);
        [DispId(230)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int FillItemsByIndex_vb([In] int AttributeIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array ItemIndexes, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] ref Array ItemData);
        [DispId(232)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetAllItemsByName_vb([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] ref Array ItemsData);
        /// <summary>
        /// Matches SetAllItemsByIndex except that ItemsData goes by reference in both directions,
        /// so the caller's variable can hold a different array when the call returns.
        /// </summary>
        [DispId(233)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetAllItemsByIndex_vb([In] int AttributeIndex, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] ref Array ItemsData);
    }
}
