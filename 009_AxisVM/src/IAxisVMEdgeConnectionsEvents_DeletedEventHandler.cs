namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Receives the index of the deleted connection.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMEdgeConnectionsEvents_DeletedEventHandler([In] int Index);
}
