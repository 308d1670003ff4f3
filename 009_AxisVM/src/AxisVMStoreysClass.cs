/*
 * COM wrapper for the storey list. Count sizes it, and the per-Index getters read each storey's
 * level Z and name. IndexOfZ looks a storey up by elevation, Add and AutoSearch create storeys,
 * and GetItem returns all fields of one storey at once.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), Guid("1CAB54BB-E801-4A88-AA8E-75A537FD9E85"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMStoreysClass : IAxisVMStoreys, AxisVMStoreys
    {
        [DispId(201)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double get_LevelZ([In] int Index);
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Name([In] int Index);
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int IndexOfZ([In] double Z);
        /// <summary>
        /// Z and Name travel as a double and a BSTR; the int result comes straight from the host
        /// and is not checked here.
        /// </summary>
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Add([In] double Z, [In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// Name, Id, Z and Height all come back through out parameters in one call; Id is a
        /// separate value from the Index used to address the storey.
        /// </summary>
        [DispId(250)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetItem([In] int Index, [MarshalAs(UnmanagedType.BStr)] out string Name, out int Id, out double Z, out double Height);
        [DispId(251)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AutoSearch();
    }
}
