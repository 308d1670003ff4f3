/*
 * Declares the outgoing dispinterface for timber design member notifications, with the same
 * Cleared, Deleted and Error members and DispIds 201 to 203 as the surface events. It also
 * declares one delegate per member with a matching signature. ComVisible(false) keeps these
 * delegates out of the COM type library.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [Guid("FDE2C6C0-7625-4594-A1A7-44C851B759BC")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMTimberDesignMembersEvents
    {
        [DispId(201)]
        void Cleared();
        
        [DispId(202)]
        void Deleted([In()] int Index);
        
        /// <summary>
        /// Error passes both the Index of the member concerned and an int ErrorCode.
        /// </summary>
        [DispId(203)]
        void Error([In()] int Index, [In()] int ErrorCode);
    }
    
    [ComVisible(false)]
    public delegate void IAxisVMTimberDesignMembersEvents_ClearedEventHandler();
    
    [ComVisible(false)]
    public delegate void IAxisVMTimberDesignMembersEvents_DeletedEventHandler([In()] int Index);
    
    [ComVisible(false)]
    public delegate void IAxisVMTimberDesignMembersEvents_ErrorEventHandler([In()] int Index, [In()] int ErrorCode);
}
