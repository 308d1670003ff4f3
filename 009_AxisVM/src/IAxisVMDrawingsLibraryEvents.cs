namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Events start at DispId 201 here because this source has no Cleared event.
    /// </summary>
    [ComImport, Guid("3D6A33B0-E3BC-4D0E-91DD-09732A8D9D31"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMDrawingsLibraryEvents
    {
        [DispId(201)]
        void Deleted([In] int Index);
        [DispId(202)]
        void Error([In] int Index, [In] int ErrorCode);
    }
}
