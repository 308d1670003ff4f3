namespace AxisVM {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

	/// <summary>AxisVMLines3dClass</summary>
    [ComImport]
    [Guid("8B9E97EC-9F8F-43B5-BA58-C9EFD80D5207")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	public class AxisVMLines3dClass : IAxisVMLines3d, AxisVMLines3d {
        /// <summary>Add</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcb)]
        public virtual extern int Add([In, Out] ref RLine3d Item);

        /// <summary>Delete</summary>
        [DispId(0xcc)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int Delete([In, MarshalAs(UnmanagedType.I4)] int Index);

        /// <summary>Clear</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcd)]
        public virtual extern void Clear();

        /// <summary>GetItem</summary>
        [DispId(0xce)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetItem([In, MarshalAs(UnmanagedType.I4)] int Index, [In, Out] ref RLine3d Value);

        /// <summary>SetItem</summary>
        [DispId(0xcf)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetItem([In, MarshalAs(UnmanagedType.I4)] int Index, [In, Out] ref RLine3d Value);

        /// <summary>StraightLines</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd0)]
        public virtual extern int StraightLines([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] Array Coords);
        [DispId(209)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
	}
}
