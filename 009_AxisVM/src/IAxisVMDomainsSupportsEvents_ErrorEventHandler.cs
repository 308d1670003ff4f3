namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Receives the item index and the error code.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMDomainsSupportsEvents_ErrorEventHandler([In] int Index, [In] int ErrorCode);
}
