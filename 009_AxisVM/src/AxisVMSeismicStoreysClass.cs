/*
 * COM wrapper for a read-only collection of seismic storeys: Count sizes it, and per-Index getters
 * return each storey's name, level Z and sensitivity results, all answered by the host COM object.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), Guid("14D9AA04-34C5-4FCD-A880-491EAF0FB1E7"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMSeismicStoreysClass : IAxisVMSeismicStoreys, AxisVMSeismicStoreys
    {
        [DispId(201)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Name([In] int Index);
        /// <summary>
        /// Results is passed by ref In and Out, so the caller's record is sent in and may come back
        /// overwritten; the int result is passed back unchecked.
        /// </summary>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSeismicSensitivityResults_V171([In] int Index, [In, Out] ref RSeismicSensitivityResults_V171 Results);
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double get_LevelZ([In] int Index);
    }
}
