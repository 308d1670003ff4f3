// The v1 plug-in contract that loader 018 looks for and calls.
namespace AxisVMDotNetPluginInterface
{
	public interface IAxisVMDotNetPluginInterface
	{
		string MenuItemText { get; }
		void MenuItemClick();
		int AxisVMMainFormHandle { get; set; }
		int PluginVersion { get; }
	}
}
