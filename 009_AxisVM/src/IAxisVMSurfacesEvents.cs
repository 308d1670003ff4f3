/*
 * Declares the outgoing dispinterface for surface-collection notifications, plus three delegates
 * whose signatures match Cleared, Deleted and Error one for one. Because it is
 * InterfaceIsIDispatch, calls arrive through IDispatch by the DispIds given here, not by vtable
 * order.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [Guid("0367EAB5-935D-464A-BDCD-0A4FE197AFD7")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMSurfacesEvents
    {
        [DispId(201)]
        void Cleared();
        
        [DispId(202)]
        void Deleted([In()] int Index);
        
        [DispId(203)]
        void Error([In()] int Index, [In()] int ErrorCode);
    }
    
    [ComVisible(false)]
    public delegate void IAxisVMSurfacesEvents_ClearedEventHandler();
    
    [ComVisible(false)]
    public delegate void IAxisVMSurfacesEvents_DeletedEventHandler([In()] int Index);
    
    [ComVisible(false)]
    public delegate void IAxisVMSurfacesEvents_ErrorEventHandler([In()] int Index, [In()] int ErrorCode);
}
