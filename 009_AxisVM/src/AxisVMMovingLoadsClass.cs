/*
 * Exposes the moving-load collection of a COM server to managed code. Each extern method has no
 * managed body: the runtime forwards the call to the COM object registered under the class Guid,
 * using the DispId for late-bound calls. Loads are addressed by an integer Index. The getters
 * return a load's type, or its beam or domain object, through out parameters. The SetAs, Add and
 * Delete methods take beam or domain objects or an Index. Every method returns an int from the COM
 * side.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// ClassInterface None stops the runtime from generating a class interface, so members are
    /// reached through the implemented interfaces. ComImport makes constructing this class create
    /// the COM object under the Guid. The source-interface string lists event interfaces separated
    /// by null characters and ended by a double null.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("502206FA-BE77-421B-8D13-94F06FAB63DF")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComSourceInterfaces("AxisVM.IAxisVMMovingLoadsEvents\0\0")]
    [ComImport]
    public class AxisVMMovingLoadsClass : IAxisVMMovingLoads, AxisVMMovingLoads, IAxisVMMovingLoadsEvents_Event
    {
        /// <summary>
        /// The load type comes back through the out enum, while the int return is a separate value,
        /// so callers have both to inspect.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        public virtual extern int GetMovingLoadType([In] int Index, out EMovingLoadType MovingLoadType);
        /// <summary>
        /// The out parameter is marshalled as a COM interface pointer, so the caller receives a
        /// runtime-callable wrapper around the COM beam-load object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        public virtual extern int GetMovingLoadOnBeam([In] int Index, [MarshalAs(UnmanagedType.Interface)] out AxisVMMovingLoadOnBeam AxisVMMovingLoadOnBeam);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        public virtual extern int GetMovingLoadOnDomain([In] int Index, [MarshalAs(UnmanagedType.Interface)] out AxisVMMovingLoadOnDomain AxisVMMovingLoadOnDomain);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        public virtual extern int SetAsMovingLoadOnBeam([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] AxisVMMovingLoadOnBeam AxisVMMovingLoadOnBeam);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        public virtual extern int SetAsMovingLoadOnDomain([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] AxisVMMovingLoadOnDomain AxisVMMovingLoadOnDomain);
        /// <summary>
        /// Unlike SetAsMovingLoadOnBeam, the Add methods take no Index, so the position of the new
        /// entry is decided by the COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(207)]
        public virtual extern int AddMovingLoadOnBeam([In, MarshalAs(UnmanagedType.Interface)] AxisVMMovingLoadOnBeam MovingLoadOnBeam);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(208)]
        public virtual extern int AddMovingLoadOnDomain([In, MarshalAs(UnmanagedType.Interface)] AxisVMMovingLoadOnDomain MovingLoadOnDomain);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        public virtual extern int Delete([In] int Index);
    }
}
