namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Dispatch-only event source, with the same DispIds as the domain events.
    /// </summary>
    [ComImport, Guid("6D0A2DC6-1303-41EF-AF25-86D138725FDD"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMDomainsSupportsEvents
    {
        [DispId(201)]
        void Cleared();
        [DispId(202)]
        void Deleted([In] int Index);
        [DispId(203)]
        void Error([In] int Index, [In] int ErrorCode);
    }
}
