/*
 * Wraps a COM load-group collection. Managed code can add a group by name with a group type, a
 * SimultExc flag and a combination type, delete one by Index, read the Count, or index in to get
 * one group's AxisVMLoadGroup interface. Every member forwards to the COM object.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ComSourceInterfaces("AxisVM.IAxisVMLoadGroupsEvents\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("D65871A4-DB7C-460D-89A3-C545B68FFC4A"), ClassInterface(ClassInterfaceType.None)]
    public class AxisVMLoadGroupsClass : IAxisVMLoadGroups, AxisVMLoadGroups, IAxisVMLoadGroupsEvents_Event
    {
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] ELoadGroupType LoadGroupType, [In] ELongBoolean SimultExc, [In] EGroupCombinationType CombinationType);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcc)]
        public virtual extern int Delete([In] int Index);
        [DispId(205)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// DispId 0 is the COM default member, so late-bound callers can index the collection
        /// directly; the getter returns the group as an interface pointer.
        /// </summary>
        [DispId(0)]
        public virtual extern AxisVMLoadGroup this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
