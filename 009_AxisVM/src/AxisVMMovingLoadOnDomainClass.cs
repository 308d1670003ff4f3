/*
 * Wraps the COM object for moving-load items on a domain. It offers the same item, path and
 * position operations as the beam class but uses a different path shape: a SAFEARRAY of RPoint3d
 * records paired with a second RPoint3d array named NormV. Items use RMovingLoadOnDomainItem and
 * are addressed by int index. There are no _V181 members, and positions are again an array of
 * doubles. Every method returns an int.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComSourceInterfaces("AxisVM.IAxisVMMovingLoadOnDomainEvents\x0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("77E41D19-559E-468F-9822-83CBAB484C1E"), ComImport, ClassInterface(ClassInterfaceType.None)]
    public class AxisVMMovingLoadOnDomainClass : IAxisVMMovingLoadOnDomain, AxisVMMovingLoadOnDomain, IAxisVMMovingLoadOnDomainEvents_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xca)]
        public virtual extern int AddItem([In, Out] ref RMovingLoadOnDomainItem MovingLoadOnDomainItem);
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int DeleteItem([In] int ItemIndex);
        /// <summary>
        /// DispIds here run contiguously from 0xca to 0xcf, while the beam class skips 0xcc. As a
        /// result, GetItem, SetItem, GetPath and SetPath each sit one ID lower here than their
        /// namesakes there.
        /// </summary>
        [DispId(0xcc), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetItem([In] int ItemIndex, [In, Out] ref RMovingLoadOnDomainItem MovingLoadOnDomainItem);
        [DispId(0xcd), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetItem([In] int ItemIndex, [In, Out] ref RMovingLoadOnDomainItem MovingLoadOnDomainItem);
        /// <summary>
        /// Both arrays are out parameters with VT_RECORD elements typed RPoint3d. The server
        /// allocates them, and each arrives as a new managed RPoint3d array.
        /// </summary>
        [DispId(0xce), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetPath([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array Path, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array NormV);
        /// <summary>
        /// Both arrays are passed by value and In only, and they should be RPoint3d[] for the
        /// record marshaling to match. SetPath_vb passes both by reference with In and Out instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcf)]
        public virtual extern int SetPath([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] Array Path, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] Array NormV);
        [DispId(0xd5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Clear();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd6)]
        public virtual extern int SetPath_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] ref Array Path, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] ref Array NormV);
        /// <summary>
        /// As in the beam class, the positions come back as a new VT_R8 array created by the
        /// server, and SetPositions sends one by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd7)]
        public virtual extern int GetPositions([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Positions);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd8)]
        public virtual extern int SetPositions([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] Array Positions);
    }
}
