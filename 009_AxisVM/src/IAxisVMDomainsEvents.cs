namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Event source interface; the application calls these members through IDispatch by their
    /// DispIds, so the numbers must stay as declared.
    /// </summary>
    [ComImport, Guid("9F58870E-4097-4127-B898-9D039D66C7F2"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMDomainsEvents
    {
        [DispId(201)]
        void Cleared();
        [DispId(202)]
        void Deleted([In] int Index);
        [DispId(203)]
        void Error([In] int Index, [In] int ErrorCode);
    }
}
