// The v2 plug-in contract that loader 013 looks for and calls.
using AxisVM;

namespace AxisVMDotNetPluginInterface_v2
{
    public interface IAxisVMDotNetPluginInterface_v2
    {
        string MenuItemText { get; }
        int AxisVMMainFormHandle { get; set; }
        int AxisVMApplicationHandle { get; set; }
        int PluginVersion { get; }
        int IsMenuItemEnabled(AxisVMApplicationClass iAxisVMApp);
        int IsMenuItemVisible(AxisVMApplicationClass iAxisVMApp);
        int MenuItemClick_v2(AxisVMApplicationClass iAxisVMApp);
    }
}
