/*
 * Wraps a model's COM diaphragm collection through extern InternalCall stubs forwarded by DispId.
 * Each diaphragm is reached by an int Index and is built from an int dof plus line ids passed as
 * SAFEARRAYs of VT_I4 integers. Add and RemoveLinesFromDiaphragm take their array by value. Their
 * _vb counterparts take it by reference with In and Out, so the caller's variable may be replaced.
 * GetLines and GetDOF hand back stored data through out parameters, and get_Count returns an int.
 */
namespace AxisVM
{

    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfaces("AxisVM.IAxisVMDiaphragmEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("792AD8B7-86EF-497E-AA7E-C48183988776")]
    public class AxisVMDiaphragmClass : IAxisVMDiaphragm, AxisVMDiaphragm, IAxisVMDiaphragmEvents_Event
    {

        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern AxisVMModel get_Owner();

        [System.Runtime.InteropServices.DispId(100)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern StringConstants get_Strings();

        /// <summary>
        /// This count sits at DispId 102, while the dimensions collection's get_Count uses 101.
        /// Each class's DispIds are matched against its own server interface, not shared across
        /// classes.
        /// </summary>
        [System.Runtime.InteropServices.DispId(102)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern int get_Count();

        /// <summary>
        /// Takes no arguments and returns an int from the server.
        /// </summary>
        [System.Runtime.InteropServices.DispId(202)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Clear();

        [System.Runtime.InteropServices.DispId(203)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Delete([System.Runtime.InteropServices.In()] int Index);

        /// <summary>
        /// Only dof crosses the boundary; no line ids are passed, unlike Add.
        /// </summary>
        [System.Runtime.InteropServices.DispId(204)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddSelectedLines([System.Runtime.InteropServices.In()] int dof);

        /// <summary>
        /// LineIds is marshaled by value as a VT_I4 SAFEARRAY. An int array such as {3, 7, 12} is
        /// copied out as three 32-bit elements, and nothing the server changes in it comes back to
        /// the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispId(205)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Add([System.Runtime.InteropServices.In()] int dof, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] 
System.Array LineIds);

        /// <summary>
        /// With out, the caller supplies no array. The server allocates the SAFEARRAY and the
        /// marshaler builds a new managed System.Array from it, assigned to LineIds.
        /// </summary>
        [System.Runtime.InteropServices.DispId(206)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetLines([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array LineIds);

        /// <summary>
        /// dof is an out int written by the server. Its value on return is the only result apart
        /// from the int the method returns.
        /// </summary>
        [System.Runtime.InteropServices.DispId(207)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetDOF([System.Runtime.InteropServices.In()] int Index, out int dof);

        /// <summary>
        /// By-value VT_I4 array, like Add: the ids are copied to the server and no changes return.
        /// </summary>
        [System.Runtime.InteropServices.DispId(208)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int RemoveLinesFromDiaphragm([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds);

        /// <summary>
        /// Same arguments as Add but at its own DispId, with the SAFEARRAY passed by reference with
        /// In and Out. After the call, the caller's LineIds variable holds whatever array the
        /// server leaves there.
        /// </summary>
        [System.Runtime.InteropServices.DispId(209)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Add_vb([System.Runtime.InteropServices.In()] int dof, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_I4)] 
ref System.Array LineIds);

        /// <summary>
        /// By-reference counterpart of RemoveLinesFromDiaphragm. The array is copied in, then
        /// copied back into LineIds, so the caller's variable may afterwards refer to a different
        /// array.
        /// </summary>
        [System.Runtime.InteropServices.DispId(210)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int RemoveLinesFromDiaphragm_vb([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array LineIds);
    }
}
