namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Receives the index of the domain that was deleted.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMDomainsEvents_DeletedEventHandler([In] int Index);
}
