namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// COM coclass for interactive tasks; each method opens a dialog or mode in the host.
    /// </summary>
    [Guid("4F66CA9C-AF1A-427C-8EEB-1BC928754D7A")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("AxisVM.IAxisVMTaskEvents\0\0")]
    [ComImport()]
    public class AxisVMTaskClass : IAxisVMTask, AxisVMTask, IAxisVMTaskEvents_Event
    {
        
        /// <summary>
        /// Modal: the call returns only after the user closes the interaction, so calling code is
        /// blocked until then.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        public virtual extern int DrawObjectsDirectlyModal([In()] EDirectObjectDrawType ObjectType);
        
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        public virtual extern int AddSupportModal([In()] EPartItemType ElementType);
        
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        public virtual extern int ShowLoadCasesAndGroupsFormModal();
        
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        public virtual extern int AddLoadModal([In()] ELoadType LoadType);
        
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        public virtual extern int ShowDomainMeshingFormModal();
    }
}
