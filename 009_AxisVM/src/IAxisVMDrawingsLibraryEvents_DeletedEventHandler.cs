namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Receives the index of the deleted drawing.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMDrawingsLibraryEvents_DeletedEventHandler([In] int Index);
}
