/*
 * Declares a dual COM interface of five members. Each takes at most one enum argument, a draw,
 * part or load type, and returns an int. Because it is FDual, callers bind to both the DispIds and
 * the declaration order.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [Guid("84EBAC4D-911D-4E9D-A447-92CCEF625C02")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMTask
    {
        [DispId(201)]
        int DrawObjectsDirectlyModal([In()] EDirectObjectDrawType ObjectType);
        
        [DispId(202)]
        int AddSupportModal([In()] EPartItemType ElementType);
        
        [DispId(203)]
        int ShowLoadCasesAndGroupsFormModal();
        
        [DispId(204)]
        int AddLoadModal([In()] ELoadType LoadType);
        
        [DispId(205)]
        int ShowDomainMeshingFormModal();
    }
}
