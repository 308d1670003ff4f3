using System;
using System.Runtime.InteropServices;

namespace AxisVMDotNetPluginServer
{
	/// <summary>
	/// This interface is needed for the COM host
	/// </summary>
	[Guid("76565997-AFA1-42d3-A06B-99360C212150")]
	[ComVisible(true), InterfaceType(ComInterfaceType.InterfaceIsDual)]
	public interface IAxisVMDotNetPluginServerInterface
	{
		/// <summary>
		/// This member finds the plugins in a given directory. The search process runs recursively.
		/// </summary>
		/// <param name="PluginBasePath">Base path for the plugin search</param>
		/// <param name="PluginSearchPattern">Search pattern e.g. *.dll</param>
		/// <returns>number of found plugins</returns>
		[DispId(1000)]
		int FindPlugins(string PluginBasePath, string PluginSearchPattern);

		/// <summary>
		/// This method calls the plugin's MenuItemClick method
		/// </summary>
		/// <param name="PluginFileName">the plugin's full file name (with the path)</param>
		/// <returns>0: OK; -1: Error; -2: No plugins</returns>
		[DispId(1001)]
		int MenuItemClick(string PluginFileName);

		/// <summary>
		/// This method sets the plugin's AxisVMMainFormHandlemember variable
		/// </summary>
		/// <param name="FormHandle">The host's main form handle</param>
		/// <returns>FormHandle: OK; -1: Error</returns>
		[DispId(1002)]
		int SetAxisVMMainFormHandle(int FormHandle);

		/// <summary>
		/// Returns the plugins version
		/// </summary>
		/// <param name="PluginFileName">the plugin's full file name (with the path)</param>
		/// <returns>Plugin version (-1 error or invalid plugin name; -2 no pugins)</returns>
		[DispId(1003)]
		int GetPluginVersion(string PluginFileName);

		/// <summary>
		/// Retirns the plugins' file name that have the given index.
		/// </summary>
		/// <param name="PluginIndex"> Index of the plugin</param>
		/// <returns>PluginFile name or empty string if theres no file for this index</returns>
		[DispId(1004)]
		string GetPluginFileName(int PluginIndex);

		/// <summary>
		/// Returns the plugins menu item text that have the given index.
		/// </summary>
		/// <param name="PluginIndex"> Index of the plugin</param>
		/// <returns>Menu item text or empty string if there's no menu item for this index</returns>
		[DispId(1005)]
		string GetPluginMenuItemText(int PluginIndex);

	}
}
