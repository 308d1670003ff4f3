namespace ElroLia
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Receives the index of the deleted function.
    /// </summary>
    [ComVisible(false)]
    public delegate void IElroLiaDynamicLoadFunctionsEvents_DeletedEventHandler([In] int Index);
}
