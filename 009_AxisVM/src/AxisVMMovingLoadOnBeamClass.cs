/*
 * Wraps a COM object that holds moving-load items, addressed by int index, together with the path
 * they follow. Items are added, read, replaced and deleted through RMovingLoadOnBeamItem structs,
 * or through the separate RMovingLoadOnBeamItem_V181 struct in the _V181 members. The path is an
 * int array plus a start node and an end node. A separate array of doubles is read and written
 * through GetPositions and SetPositions. Every method returns an int and is forwarded to the
 * server through the runtime callable wrapper.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComSourceInterfaces("AxisVM.IAxisVMMovingLoadOnBeamEvents\x0\0"), Guid("4842A4F8-DB16-4FBE-B91F-3F4CE9262E74"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport]
    public class AxisVMMovingLoadOnBeamClass : IAxisVMMovingLoadOnBeam, AxisVMMovingLoadOnBeam, IAxisVMMovingLoadOnBeamEvents_Event
    {
        /// <summary>
        /// The item struct is passed by reference with In and Out, so the server can write into it
        /// during the add. DeleteItem, GetItem and SetItem address items by int index instead.
        /// </summary>
        [DispId(0xca), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddItem([In, Out] ref RMovingLoadOnBeamItem MovingLoadOnBeamItem);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcb)]
        public virtual extern int DeleteItem([In] int ItemIndex);
        /// <summary>
        /// GetItem is 0xcd here because this class skips 0xcc, while the domain class uses 0xcc for
        /// its GetItem. The same member name maps to different IDs in the two classes, so IDs can't
        /// be copied between them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcd)]
        public virtual extern int GetItem([In] int ItemIndex, [In, Out] ref RMovingLoadOnBeamItem MovingLoadOnBeamItem);
        [DispId(0xce), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetItem([In] int ItemIndex, [In, Out] ref RMovingLoadOnBeamItem MovingLoadOnBeamItem);
        /// <summary>
        /// All three outputs are out parameters. The server builds the VT_I4 SAFEARRAY, which
        /// arrives as a new managed int Array, and it writes the two node numbers directly.
        /// </summary>
        [DispId(0xcf), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetPath([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array Path, out int StartNode, out int EndNode);
        [DispId(0xd0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetPath([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array Path, [In] int StartNode, [In] int EndNode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd5)]
        public virtual extern int Clear();
        /// <summary>
        /// Takes the same arguments as SetPath, but the path array is passed by reference with In
        /// and Out. It is marshaled back, so the caller's variable may point to a different Array
        /// afterwards.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd6)]
        public virtual extern int SetPath_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array Path, [In] int StartNode, [In] int EndNode);
        [DispId(0xd7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddItem_V181([In, Out] ref RMovingLoadOnBeamItem_V181 MovingLoadOnBeamItem);
        [DispId(0xd8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetItem_V181([In] int ItemIndex, [In, Out] ref RMovingLoadOnBeamItem_V181 MovingLoadOnBeamItem);
        [DispId(0xd9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetItem_V181([In] int ItemIndex, [In, Out] ref RMovingLoadOnBeamItem_V181 MovingLoadOnBeamItem);
        /// <summary>
        /// The positions arrive as a new VT_R8 array of doubles created by the server. SetPositions
        /// sends one by value in the other direction.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xda)]
        public virtual extern int GetPositions([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Positions);
        [DispId(0xdb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetPositions([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] Array Positions);
    }
}
