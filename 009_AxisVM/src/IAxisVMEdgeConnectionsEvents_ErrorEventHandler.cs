namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Receives the index and the error code.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMEdgeConnectionsEvents_ErrorEventHandler([In] int Index, [In] int ErrorCode);
}
