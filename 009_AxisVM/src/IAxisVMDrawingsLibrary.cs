namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Dual interface; keep the member order and DispIds as they are.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("684E1D00-FF7C-45DB-8DA5-06E5120E1D2D")]
    public interface IAxisVMDrawingsLibrary
    {
        [DispId(203)]
        int AddWindow([In] int WindowIndex, [In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(204)]
        int AddWindows([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(205)]
        int Delete([In] int WindowIndex);
        /// <summary>
        /// RestoreResultComponent and Units are ELongBoolean flags, not .NET bool.
        /// </summary>
        [DispId(206)]
        int DisplayDrawing([In] int Index, [In] int WindowIndex, [In] ELongBoolean RestoreResultComponent, [In] ELongBoolean Units);
    }
}
