/*
 * Wraps the COM collection of models: New asks the server to create one and returns an int, Count
 * returns an int, and the indexer sits at DispId 0, the default member, returning an AxisVMModel
 * for an int index whose base isn't stated here.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), Guid("05F90A2D-EF2D-4286-9F97-664A63BD3549"), ComImport, ComSourceInterfaces("AxisVM.IAxisVMModelsEvents\x0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMModelsClass : IAxisVMModels, AxisVMModels, IAxisVMModelsEvents_Event
    {
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int New();
        [DispId(204)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(0)]
        public virtual extern AxisVMModel this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
