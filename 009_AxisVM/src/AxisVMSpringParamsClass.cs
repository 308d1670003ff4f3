/*
 * Wraps a COM collection of spring parameters. Entries are added under a name with one of two
 * record types. IndexOfName or IndexOfUID map a name or UID to an int index, and that index is
 * what Delete, get_Item and get_UID take. Clear takes no arguments. Events are declared through
 * the IAxisVMSpringParamsEvents source interface. Every call is forwarded to the COM object by the
 * runtime.
 */
namespace AxisVM
{
    /// <summary>
    /// class AxisVMSpringParamsClass
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("04475D74-9335-4087-905D-6A4F930BD6E8")]
    [System.Runtime.InteropServices.ComSourceInterfaces("AxisVM.IAxisVMSpringParamsEvents\0\0")]
    public class AxisVMSpringParamsClass : IAxisVMSpringParams, AxisVMSpringParams, IAxisVMSpringParamsEvents_Event
    {
        /// <summary>
        /// Takes no arguments and returns only the int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(202)]
        public virtual extern int Clear();

        /// <summary>
        /// Index is an int passed by value. The index base and the response to an out-of-range
        /// value are decided on the COM side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(203)]
        public virtual extern int Delete([System.Runtime.InteropServices.In()] int Index);

        /// <summary>
        /// Name goes in as a BSTR and Value as an RSpringParam record marked In only. The int
        /// result is whatever the COM side returns for the added entry.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(205)]
        public virtual extern int Add([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In()] ref  RSpringParam Value);

        /// <summary>
        /// Sends Name as a BSTR and returns an int. Its result can be passed as the Index argument
        /// of Delete, get_Item or get_UID.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(206)]
        public virtual extern int IndexOfName([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);

        /// <summary>
        /// Looks up by an int UID instead of a name. Its int result has the same role as the result
        /// of IndexOfName.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(207)]
        public virtual extern int IndexOfUID([System.Runtime.InteropServices.In()] int UID);

        /// <summary>
        /// Flagged SpecialName, which is the metadata mark of a property accessor, so it is the
        /// getter of an indexed Item property. The return value is marshaled as a COM interface, so
        /// the caller gets a runtime callable wrapper typed as AxisVMSpringParam.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispId(209)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern AxisVMSpringParam get_Item([System.Runtime.InteropServices.In()] int Index);

        /// <summary>
        /// Is the getter of an indexed UID property. It maps an index to an int UID, the reverse
        /// direction of IndexOfUID.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispId(211)]
        public virtual extern int get_UID([System.Runtime.InteropServices.In()] int Index);

        /// <summary>
        /// Works like Add but takes an RSpringParam_V161 record marked In only. The record type
        /// passed must match this method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(212)]
        public virtual extern int Add_V161([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In()] ref  RSpringParam_V161 Value);
    }
}
