namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Receives the index of the deleted function.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMDynamicLoadFunctionsEvents_DeletedEventHandler([In] int Index);
}
