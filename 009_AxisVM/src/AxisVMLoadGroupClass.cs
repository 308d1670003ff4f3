/*
 * Exposes a single load group as a read-only COM object with a Name and a LoadGroupType. The Name
 * is returned as a BSTR and converted to a .NET string, and neither property has a setter.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), Guid("D9B9F814-053A-4401-8032-AA9C777D2C5F"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMLoadGroupClass : IAxisVMLoadGroup, AxisVMLoadGroup
    {
        [DispId(201)]
        public virtual extern string Name { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(202)]
        public virtual extern ELoadGroupType LoadGroupType { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
    }
}
