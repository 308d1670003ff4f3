namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Receives the index of the support that was deleted.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMDomainsSupportsEvents_DeletedEventHandler([In] int Index);
}
