using System;
using System.Runtime.InteropServices;
using AxisVM;

namespace AxisVMDotNetPluginServer_v2
{
    /// <summary>
    /// Dual interface with fixed DispIds so late-bound clients keep working if members are
    /// reordered; DispId 1001 is not used.
    /// </summary>
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Guid("BC675964-88A9-4214-8865-53CA06042D8B")]
    public interface IAxisVMDotNetPluginServerInterface_v2
    {
        /// <summary>
        /// This function is to search for AxisVM .NET plugins in the Plugin folders, which was already been found. 
        /// </summary>
        /// <param name="PluginBasePath">This argument is the base directory to search. You can use both absolute path and application relative path. To search unlimited deeply in a directory use the 'SearchOption.AllDirectories' flag</param>
        /// <param name="PluginSearchPattern">This argument controls which files in the directory are searched. This can include literal characters and the wildcard characters ( *?) as with Microsoft MS-DOS, but it cannot include DBCS characters or more than one consecutive period in the extension. If the search pattern includes more than one asterisk with characters before the last period, the result you receive might not be what you expect.</param>
        /// <returns> 0: no AxisVM .NET plugin has been found
        ///          >0 : plugins has been found and return with the number of AxisVM .NET plugins that have been found</returns>
        [DispId(1000)]
        int FindPlugins(string PluginBasePath, string PluginSearchPattern);

        /// <summary>
        /// This function is determines the hande of the AxisVM main window.
        /// </summary>
        /// <param name="FormHandle">This argument is the AxisVM main window handle. It has to be the result value of AxisVM.AxisVMMainFormHandle property</param>
        /// <returns>-1: exception has been occurred 
        /// > 0: the AxisVM handle</returns>
        [DispId(1002)]
        int SetAxisVMMainFormHandle(int FormHandle);

        /// <summary>
        /// This function is to determines the version number of the plug-in.
        /// </summary>
        /// <param name="PluginFileName">This argument is the absolute path of the plug-in file, which was already been found (previously). </param>
        /// <returns> -2: the method hasn't been called at all (no plugin setted)
        ///           -1: exception has been occurred 
        ///           >0: the plugin version</returns>
        [DispId(1003)]
        int GetPluginVersion(string PluginFileName);

        /// <summary>
        /// This function retrieving the path of the plugin file by the index number.
        /// The function can be used in a for cycle to list all founded plugins. The cycle ends when the function return an empty string.
        /// </summary>
        /// <param name="PluginIndex">This argument is the index of the founded plugin file.</param>
        /// <returns>The empty string: Visual Basic, no more plugins found.
        /// The founded plugin file name with the plugin full path</returns>
        [DispId(1004)]
        string GetPluginFileName(int PluginIndex);

        /// <summary>
        /// This function is assumeing that it is called with consecutive calls to GetPluginFileName. It is returning with the menu item text of the plugin.
        /// </summary>
        /// <param name="PluginIndex">This argument control which mnu item text is about to be determined. It is the value refers to the place the plugin in the plugin file full path list whitch is the result of the GetPluginFileName function.</param>
        /// <returns>The empty string: Visual Basic, no more plugins found.
        /// The menu item text string</returns>
        [DispId(1005)]
        string GetPluginMenuItemText(int PluginIndex);

        /// <summary>
        /// This function determines the hande of the AxisVM Application window.
        /// </summary>
        /// <param name="ApplicationHandle">This argument is the AxisVM Application window handle. It has to be the result value of AxisVM.Axis_Application_HandlePro property</param>
        /// <returns>0: the value of the ApplicationHandle parameter - the AxisVM Aplliction handle</returns>
        [DispId(1006)]
        int SetAxisVMApplicationHandle(int ApplicationHandle);

        /// <summary>
        /// Returns -2 before FindPlugins, -1 on an unknown file name or plug-in exception,
        /// otherwise the plug-in's own answer.
        /// </summary>
        [DispId(1007)]
        int IsMenuItemEnabled(string PluginFileName, AxisVMApplicationClass iAxisVMApp);
        /// <summary>
        /// Returns -2 before FindPlugins, -1 on an unknown file name or plug-in exception,
        /// otherwise the plug-in's own answer.
        /// </summary>
        [DispId(1008)]
        int IsMenuItemVisible(string PluginFileName, AxisVMApplicationClass iAxisVMApp);

        /// <summary>
        /// Returns 0 when the plug-in's click handler returns, -2 before FindPlugins, -1 on an
        /// unknown file name or exception.
        /// </summary>
        [DispId(1009)]
        int MenuItemClick_v2(string PluginFileName, AxisVMApplicationClass iAxisVMApp);
        /// <summary>
        /// Forces a full collection and waits for finalizers; always returns 1.
        /// </summary>
        [DispId(1010)]
        int GC_Collect();


    }
}
