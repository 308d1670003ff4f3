using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using System.Reflection;
using System.Runtime.Remoting;
using System.IO;
using AddonPluginFinder;
using AxisVM;


namespace AxisVMDotNetPluginServer_v2
{
    /// <summary>
    /// COM server that finds plug-in libraries, keeps one instance per plug-in file and forwards
    /// host calls to it by file path.
    /// </summary>
    [Guid("DD0D54A7-81F3-4ee6-8AFD-BA2B4471A628")]
    // Set the class interface type to AutoDual
    [ClassInterface(ClassInterfaceType.AutoDual)]
    // Must be public in order to be visible to COM
    [ComVisible(true)]
    [Serializable]
    public class AxisVMDotNetPluginServerClass_v2 : IAxisVMDotNetPluginServerInterface_v2
    {
        /// <summary>
        /// Friendly name given to each temporary domain created in FindPlugins to test one plug-in
        /// file.
        /// </summary>
        private const string STR_DomainPluginLoader = "PluginLoader";
        /// <summary>
        /// Loaded from the server's own folder, whatever the working directory.
        /// </summary>
        private const string STR_PluginFinderdll = "AddonPluginFinder.FW4.dll";
        private const string STR_AxisVMDotNetPluginInterface_v2dll = "AxisVMDotNetPluginInterface_v2.dll";

        // dictionary for the plugin dlls and the plugin instances
        Dictionary<string, object> dictPlugins;
        // dictionary for the plugin dlls and the pluing menu item texts
        Dictionary<string, string> dictMenuItemTexts;
        /// <summary>
        /// Always ends with a backslash once the constructor has run, so file names can be appended
        /// directly.
        /// </summary>
        private string asmPath = ""; //The directory of the server interface assembly
        /// <summary>
        /// Set only while FindPlugins walks the files so the resolver can also look beside the
        /// plug-in being loaded; reset to empty afterwards.
        /// </summary>
        private string currentPluginPath = ""; //The directory of the current plugin under the FindPlugins method



        public AxisVMDotNetPluginServerClass_v2()
        {
            //Initalize the application command line working directory
            FileInfo fi = new FileInfo(Assembly.GetExecutingAssembly().Location);
            // The location of this server's assembly is the first folder the resolver searches for
            // dependencies.
            asmPath = fi.DirectoryName;
            if (!asmPath.EndsWith("\\")) asmPath = asmPath + "\\";
            // Registered per instance, so every server object created adds another handler to the
            // same domain.
            AppDomain.CurrentDomain.AssemblyResolve += new ResolveEventHandler(CurrentDomain_AssemblyResolve);
        }

        /// <summary>
        /// Returns the whole file as bytes, or null if it cannot be opened or read for any reason.
        /// </summary>
        private byte[] GetAssemblyAsBytes(string FileName)
        {
            try
            {
                FileInfo fi = new FileInfo(FileName);
                // The buffer is sized from the file length taken before opening, so the file is
                // expected not to change in between.
                byte[] res = new byte[fi.Length];

                using (FileStream stream = new FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.Read))
                {
                    stream.Read(res, 0, res.Length);
                    stream.Close();
                }
                return res;
            }
            catch
            {
                return null;
            }
        }


        /// <summary>
        /// Resolves assemblies the runtime cannot find by searching the server folder first, then
        /// the folder of the plug-in currently being scanned.
        /// </summary>
        private Assembly CurrentDomain_AssemblyResolve(object sender,
                                                       ResolveEventArgs args)
        {
            byte[] res = null;
            // Assembly display names look like "Name, Version=..., Culture=..."; only the part
            // before the first comma is used to build "Name.dll".
            int commaIndex = args.Name.IndexOf(",");
            string simpleName = commaIndex >= 0 ? args.Name.Substring(0, commaIndex) : args.Name;
            string asmName = String.Format("{0}.dll", simpleName);
            // The server folder wins, so a dependency with the same name beside a plug-in is never
            // picked up.
            if (File.Exists(asmPath + asmName))
            {
                res = GetAssemblyAsBytes(asmPath + asmName);
            }
            else if(File.Exists(currentPluginPath + asmName))
            {
                res = GetAssemblyAsBytes(currentPluginPath + asmName);
            }

            // Loading from bytes gives the assembly no file location and keeps the file unlocked.
            if (res != null && res.Length > 0)
            {
                return AppDomain.CurrentDomain.Load(res);
            }

            // Null lets the runtime report its usual load failure.
            return null;
        }


        /// <summary>
        /// Rebuilds both dictionaries from scratch on every call, dropping instances from any
        /// earlier search.
        /// </summary>
        public int FindPlugins(string PluginBasePath, string PluginSearchPattern)
        {
            // Marks the first file, so the finder log is cleared once per search and not per
            // plug-in.
            bool bFirst = true;
            dictPlugins = new Dictionary<string, object>();
            dictMenuItemTexts = new Dictionary<string, string>();
            
            try
            {
                // Searches every subfolder; an invalid base path or pattern throws here and is
                // swallowed by the outer catch, leaving zero plug-ins.
                string[] Plugins = Directory.GetFiles(PluginBasePath, PluginSearchPattern, SearchOption.AllDirectories);
                
                foreach (string plugin in Plugins)
                {
                    try
                    {
                        FileInfo fi = new FileInfo(plugin);
                        // Must be set before any loading so CurrentDomain_AssemblyResolve can find
                        // dependencies beside this plug-in.
                        currentPluginPath = fi.DirectoryName;
                        if (!currentPluginPath.EndsWith("\\")) currentPluginPath = currentPluginPath + "\\";
                        // Each file is tested in its own throwaway domain, so a library that fails
                        // to load or has no matching type is unloaded again.
                        AppDomain dom =  AppDomain.CreateDomain(STR_DomainPluginLoader);

                        AddonPluginFinderClass pluginFinder = (AddonPluginFinderClass)dom.CreateInstanceFromAndUnwrap(Path.Combine(Path.GetDirectoryName(new Uri(Assembly.GetExecutingAssembly().CodeBase).LocalPath), STR_PluginFinderdll), typeof(AddonPluginFinderClass).ToString());

                        if (bFirst)
                        {
                            bFirst = false;
                            // Delete previous log file
                            File.Delete(pluginFinder.GetLogFileName());
                        }

                        // Only the returned types cross back into this domain; they are
                        // instantiated here after the test domain is gone.
                        List<Type> availableTypes = pluginFinder.TryLoadingAddonPlugin(plugin, typeof(AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2));
                       
                        // Unloaded before creating instances, so the plug-ins live in the server's
                        // own domain.
                        AppDomain.Unload(dom);
                        
                        // create available plugin instances
                        if (availableTypes != null)
                        {
                            foreach (Type availableType in availableTypes)
                            {
                                object pluginInstance = Activator.CreateInstance(availableType);
                                // Keyed by file path: a second matching type in the same file
                                // throws on Add, and the catch skips the rest of that file.
                                dictPlugins.Add(plugin, pluginInstance);
                                
                                AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2 iPluginInstance = (AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2)pluginInstance;
                                // Both dictionaries get the same key in the same order, which
                                // GetPluginMenuItemText depends on to pair texts with file names
                                // by index.
                                dictMenuItemTexts.Add(plugin, iPluginInstance.MenuItemText);
                            }
                        }

                    }
                    catch (Exception )
                    {
                        // One bad file must not stop the search for the remaining ones.
                        continue;
                    }
                }
            }
            catch (Exception)
            {
            }

            // Cleared so later resolves no longer search the last scanned plug-in folder.
            currentPluginPath = "";

            // return the number of plugins found
            return dictPlugins.Count;
        }





        /// <summary>
        /// This function is to start the selected plug-in. It is assumeing that the plug-in itself will open the plugin window.
        /// </summary>
        /// <param name="PluginFileName">This argument is the absolute path of the plug-in file, which was already been found (previously). </param>
        /// <param name="iAxisVMApp">This argument is the IAxisVMApplication interface of the AxisVM.Application object (instance). It has to be created by the following VB code snippet:
        /// Dim myApp As New AxisVM.Application()
        /// The interface has to be passed as an AxisVM.Application object type not as object type in order to be able to access the methods of the base AxisVM.</param>
        /// <returns>-2: the method hasn't been called at all (no plugin setted)
        /// -1: exception has been occurred 
        ///  0: no error</returns>
        public int MenuItemClick_v2(string PluginFileName, AxisVMApplicationClass iAxisVMApp)
        {
            // Codes: 0 success, -2 FindPlugins never run, -1 unknown file name or plug-in
            // exception.
            int result;
            try
            {
                // An unknown PluginFileName throws KeyNotFoundException and is reported as -1.
                if (dictPlugins != null)
                {
                    AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2 iPluginInstance = 
                        (AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2)dictPlugins[PluginFileName];

                    iPluginInstance.MenuItemClick_v2(iAxisVMApp);

                    result = 0;
                }
                else
                {
                    result = -2;
                }
            }
            catch
            {
                result = -1;
            }

            // Dropping the reference and forcing a collection lets the host's COM wrapper be
            // released before returning to the host.
            iAxisVMApp = null;
            GC.Collect();
            GC.WaitForPendingFinalizers();
            return result;
        }

        /// <summary>
        /// This function is determines the hande of the AxisVM main window.
        /// </summary>
        /// <param name="FormHandle">This argument is the AxisVM main window handle. It has to be the result value of AxisVM.AxisVMMainFormHandle property</param>
        /// <returns>-1: exception has been occurred 
        /// > 0: the AxisVM handle</returns>
        public int SetAxisVMMainFormHandle(int FormHandle)
        {
            try
            {
                // Sent to every loaded plug-in, so it must be called again after each FindPlugins,
                // which creates new instances.
                if (dictPlugins != null)
                {
                    foreach (object plugin in dictPlugins.Values)
                    {
                        AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2 iPluginInstance =
                          (AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2)plugin;

                        iPluginInstance.AxisVMMainFormHandle = FormHandle;                        
                    }
                }
                // Echoes the handle back, so a handle of -1 cannot be told apart from a failure.
                return FormHandle;
            }
            catch
            {
                return -1;
            }
        }

        /// <summary>
        /// This function is to determines the version number of the plug-in.
        /// </summary>
        /// <param name="PluginFileName">This argument is the absolute path of the plug-in file, which was already been found (previously). </param>
        /// <returns> -2: the method hasn't been called at all (no plugin setted)
        ///           -1: exception has been occurred 
        ///           >0: the plugin version</returns>
        public int GetPluginVersion(string PluginFileName)
        {
            try
            {
                // Version numbers of 0 or below cannot be told apart from these error codes.
                if (dictPlugins != null)
                {
                    AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2 iPluginInstance =
                          (AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2)dictPlugins[PluginFileName];

                    return iPluginInstance.PluginVersion;
                }
                else
                {
                    return -2;
                }

            }
            catch
            {
                return -1;
            }
        }

        /// <summary>
        /// This function retrieving the path of the plugin file by the index number.
        /// The function can be used in a for cycle to list all founded plugins. The cycle ends when the function return an empty string.
        /// </summary>
        /// <param name="PluginIndex">This argument is the index of the founded plugin file.</param>
        /// <returns>The empty string: Visual Basic, no more plugins found.
        /// The founded plugin file name with the plugin full path</returns>
        public string GetPluginFileName(int PluginIndex)
        {
            // Negative indexes pass the Count check and are then caught, also returning "".
            try
            {
                if (dictPlugins != null)
                {
                    if (PluginIndex < dictPlugins.Count)
                    {
                        // The key list is rebuilt on every call, so a full listing loop costs time
                        // proportional to the square of the plug-in count.
                        List<string> lstPluginNames = new List<string>(dictPlugins.Keys);
                        return lstPluginNames[PluginIndex];
                    }
                    else
                    {
                        return "";
                    }
                }
                else
                {
                    return "";
                }
            }
            catch
            {
                return "";
            }
        }

        /// <summary>
        /// This function is assumeing that it is called with consecutive calls to GetPluginFileName. It is returning with the menu item text of the plugin.
        /// </summary>
        /// <param name="PluginIndex">This argument control which mnu item text is about to be determined. It is the value refers to the place the plugin in the plugin file full path list whitch is the result of the GetPluginFileName function.</param>
        /// <returns>The empty string: Visual Basic, no more plugins found.
        /// The menu item text string</returns>
        public string GetPluginMenuItemText(int PluginIndex)
        {
            try
            {
                // Indexes map to file names only because both dictionaries are filled in step,
                // with no removals.
                if (dictMenuItemTexts != null)
                {
                    if (PluginIndex < dictMenuItemTexts.Count)
                    {
                        List<string> lstMenuTexts = new List<string>(dictMenuItemTexts.Values);
                        return lstMenuTexts[PluginIndex];
                    }
                    else
                    {
                        return "";
                    }
                }
                else
                {
                    return "";
                }
            }
            catch
            {
                return "";
            }
        }
        /// <summary>
        /// This function determines the hande of the AxisVM Application window.
        /// </summary>
        /// <param name="ApplicationHandle">This argument is the AxisVM Application window handle. It has to be the result value of AxisVM.Axis_Application_HandlePro property</param>
        /// <returns>0: the value of the ApplicationHandle parameter - the AxisVM Aplliction handle</returns>
        public int SetAxisVMApplicationHandle(int ApplicationHandle)
        {
            try
            {
                // Like SetAxisVMMainFormHandle, it has to be repeated after each FindPlugins.
                if (dictPlugins != null)
                {
                    foreach (object plugin in dictPlugins.Values)
                    {
                        AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2 iPluginInstance =
                          (AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2)plugin;

                        iPluginInstance.AxisVMApplicationHandle = ApplicationHandle;
                    }
                }
                return ApplicationHandle;
            }
            catch
            {
                return -1;
            }
        }
        /// <summary>
        /// Determine if the menu item in AxisVM is enable to click.
        /// </summary>
        /// <param name="PluginFileName">This argument is the absolute path of the plug-in file, which was already been found (previously). </param>
        /// <param name="iAxisVMApp">This argument is the IAxisVMApplication interface of the AxisVM.Application object (instance). It has to be created by the following VB code snippet:
        /// Dim myApp As New AxisVM.Application()
        /// The interface has to be passed as an AxisVM.Application object type not as object type in order to be able to access the methods of the base AxisVM.</param>
        /// <returns>-2: the method hasn't been called at all (no plugin setted)
        ///          -1: error has been occured!
        ///           0: no
        ///          >0: yes</returns>
        public int IsMenuItemEnabled(string PluginFileName, AxisVMApplicationClass iAxisVMApp)
        {
            // A plug-in returning a negative value cannot be told apart from the -1 and -2 error
            // codes.
            int result;
            try
            {
                if (dictPlugins != null)
                {
                    AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2 iPluginInstance =
                        (AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2)dictPlugins[PluginFileName];

                    result = iPluginInstance.IsMenuItemEnabled(iAxisVMApp);
                }
                else
                {
                    result = -2;
                }
            }
            catch
            {
                result = -1;
            }
            // Same release of the host reference as in MenuItemClick_v2.
            iAxisVMApp = null;
            GC.Collect();
            GC.WaitForPendingFinalizers();
            return result;
        }

        /// <summary>
        /// Determine if the menu item in AxisVM is visible.
        /// </summary>
        /// <param name="PluginFileName">This argument is the absolute path of the plug-in file, which was already been found (previously). </param>
        /// <param name="iAxisVMApp">This argument is the IAxisVMApplication interface of the AxisVM.Application object (instance). It has to be created by the following VB code snippet:
        /// Dim myApp As New AxisVM.Application()
        /// The interface has to be passed as an AxisVM.Application object type not as object type in order to be able to access the methods of the base AxisVM.</param>
        /// <returns>-2: the method hasn't been called at all (no plugin setted)
        ///          -1: error has been occured!
        ///           0: no
        ///          >0: yes</returns>
        public int IsMenuItemVisible(string PluginFileName, AxisVMApplicationClass iAxisVMApp)
        {
            // Same return codes and lookup rules as IsMenuItemEnabled.
            int result;
            try
            {
                if (dictPlugins != null)
                {
                    AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2 iPluginInstance =
                        (AxisVMDotNetPluginInterface_v2.IAxisVMDotNetPluginInterface_v2)dictPlugins[PluginFileName];

                    result = iPluginInstance.IsMenuItemVisible(iAxisVMApp);
                }
                else
                {
                    result = -2;
                }
            }
            catch
            {
                result = -1;
            }
            // Same release of the host reference as in MenuItemClick_v2.
            iAxisVMApp = null;
            GC.Collect();
            GC.WaitForPendingFinalizers();
            return result;
        }

        /// <summary>
        /// This function purges memory and removes gabages generated by the PluginsFinder.dll
        /// </summary>
        /// <returns>always 1</returns>
        public int GC_Collect()
        {
            // purging memory
            GC.Collect();
            // Waiting for finalizers lets released COM references actually be freed before the
            // host continues.
            GC.WaitForPendingFinalizers();
            return 1;
        }

        
    }
}
