namespace AxisVM
{
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Delegate for the Cleared event, kept hidden from COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMDynamicLoadFunctionsEvents_ClearedEventHandler();
}
