using System;
using System.IO;
using System.Text;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Collections.Generic;
using AxisVMDotNetAddonPluginInterface_v1_0;
using System.Runtime.CompilerServices;


namespace AxisVMDotNetAddonPluginServer_v1_0_FW4
{

   /// <summary>
   /// Contains functions for plugin managing, communication with AxisVM and error handling.
   /// </summary>
   [Serializable]
   [Guid("C0CF48E9-0388-4203-AD03-59F177DD9EBA")]
   [ClassInterface(ClassInterfaceType.AutoDual)]
   [ComVisible(true)]
   public class AxisVMDotNetAddonPluginServerClass_v1_0_FW4 : IAxisVMDotNetAddonPluginServerInterface_v1_0_FW4
   {
      Dictionary<string, object> dictAddonPlugins;                //Dictionary <FileName, TheLoaderedByAppDomainPlugin>
      Dictionary<string, int> dictAddonPluginsSubver;             //Dictionary <FileName, TheSeparateSubversionNumber>

      const string STR_DomainAddonPluginLoader = "AddonPluginLoader";
      const string STR_AddonPluginFinderdll = "AddonPluginFinder.FW4.dll";

      const int DEFAULT_GetIsAddonPluginModalWindow = 0;
     
      const string STR_LogFileName = "_ERROR.LOG";

      string logFolder = "";
      string serverDllPath = "";
      string currentAddonPluginPath = "";
      string logFileName = "";



      //konstruktor
      public AxisVMDotNetAddonPluginServerClass_v1_0_FW4()
      {
         FileInfo fiServerDllOnDisk = new FileInfo(Assembly.GetExecutingAssembly().Location);

         // The log is written to the temp folder rather than next to the server DLL. The log name
         // is the DLL file name plus "_ERROR.LOG".
         logFolder = Path.GetTempPath();
         if (!logFolder.EndsWith(@"\")) logFolder += @"\";

         logFileName = logFolder + fiServerDllOnDisk.Name + STR_LogFileName;

         // DirectoryName is null for a root path. The trailing backslash lets file names be
         // appended directly.
         serverDllPath = fiServerDllOnDisk.DirectoryName ?? "";
         if (!serverDllPath.EndsWith(@"\")) serverDllPath += @"\";

         // This handler lets add-ons and their dependencies load from the server folder or the
         // add-on's own folder, which default probing would not search.
         AppDomain.CurrentDomain.AssemblyResolve += new ResolveEventHandler(CurrentDomain_AssemblyResolve);
      }





      #region Private methods
      //Reads a DLL assembly file as byte[]. Returns the bytes if succeeded,
      //otherwise returns null.
      private byte[] GetAssemblyAsBytes(string FileName)
      {
         try
         {
            FileInfo fi = new FileInfo(FileName);

            // The buffer is sized from the file length taken before opening. The resolver treats a
            // zero-length result like a failure.
            byte[] contents = new byte[fi.Length];

            using (FileStream fs = new FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.Read))
            {
               fs.Read(contents, 0, contents.Length);
               fs.Close();
            }

            return contents;
         }
         catch(Exception ex)
         {
            // Any I/O error becomes a null return, so the resolver falls through to returning null
            // instead of throwing.
            vWriteExceptionToLog(string.Format("GetAssemblyAsBytes('{0}')", FileName), ex);

            return null;
         }
      }



      private Assembly CurrentDomain_AssemblyResolve(object sender, ResolveEventArgs args)
      {
         byte[] asbytes = null;                                                                          // Here is where we'll keep the raw bytes for our DLL (assembly)
         // The simple name is the part of the display name before the first comma. For example,
         // "Foo, Version=..., Culture=..." becomes "Foo.dll".
         string sInitialRequesterFileName = string.Format(@"{0}.dll", args.Name.Substring(0,args.Name.IndexOf(',')));     // We'll just assume the request is for a DLL

         // The server folder is checked first, so a copy there is chosen over a same-named file in
         // the add-on folder.
         if (File.Exists(serverDllPath + sInitialRequesterFileName))                                    // If the file exists in the server DLL folder, then read the assembly as bytes
         {
            asbytes = GetAssemblyAsBytes(serverDllPath + sInitialRequesterFileName);
         }
         else
            if (File.Exists(currentAddonPluginPath + sInitialRequesterFileName))                                          // If the file exists in the current AddonPlugin folder, then read the assembly as bytes
            {
               asbytes = GetAssemblyAsBytes(currentAddonPluginPath + sInitialRequesterFileName);
            }
         if (asbytes != null && asbytes.Length > 0)
         {
            // Loading from bytes leaves the file on disk unlocked. The loaded assembly has no
            // location of its own.
            return AppDomain.CurrentDomain.Load(asbytes);                                               // Load the assembly DLL raw into the current app domain and return it back
         }

         // Returning null lets normal resolution failure proceed.
         return null;

      }




      private void vWriteExceptionToLog(string sMethodName, Exception ex)
      {
         StringBuilder sb = new StringBuilder();

         sb.AppendLine("=================================================================================================================");
         sb.AppendLine(sMethodName + " Exception:");
         sb.AppendLine("=================================================================================================================");
         sb.AppendLine(ex.ToString());
         sb.AppendLine();

         // Each entry is appended, so the log grows across sessions until something deletes it. An
         // exception while writing here is not caught inside this method.
         using (StreamWriter sw = File.AppendText(logFileName))
         {
            sw.WriteLine(sb.ToString());
         }
      }


      private int FindNewAddonPlugins(string AddonPluginBasePath, string AddonPluginSearchPattern, bool ClearListBefore)
      {
         // A null list is created even when the caller asked to keep the existing one, so the
         // first call behaves like a fresh search.
         if (ClearListBefore || dictAddonPlugins == null)
         {
            dictAddonPlugins = new Dictionary<string, object>();
            dictAddonPluginsSubver = new Dictionary<string, int>();
         }

         bool bDeleteLog = true;


         // This is recorded after any clearing, so the return value counts only the entries added
         // by this call.
         int iPrevNumber = dictAddonPlugins.Count;

         try
         {
			 // Sub-folders are searched too. A missing or unreadable base path throws here, which
			 // is logged by the outer catch, and the method then reports no new add-ons.
			 string[] AddonPluginFiles = Directory.GetFiles(AddonPluginBasePath, AddonPluginSearchPattern, SearchOption.AllDirectories);

             foreach (string AddonPluginFileName in AddonPluginFiles)
			 {
                try
                {
                   FileInfo fi = new FileInfo(AddonPluginFileName);
                   // The resolve handler reads this field while the add-on's types are created
                   // below. It lets dependencies stored next to the add-on be found, so it must be
                   // set before CreateInstance and cleared once the scan ends.
                   currentAddonPluginPath = fi.DirectoryName;

                   if (!currentAddonPluginPath.EndsWith(@"\")) currentAddonPluginPath += @"\";


                   //Application domain created
                   AppDomain aDomain = AppDomain.CreateDomain(STR_DomainAddonPluginLoader);

                   // The finder is created in a separate domain so that examining a candidate file
                   // does not load it into this domain; only the types it reports are instantiated
                   // here.
                   AddonPluginFinder.AddonPluginFinderClass refAddonPluginLoader =
                       (AddonPluginFinder.AddonPluginFinderClass)aDomain.CreateInstanceFromAndUnwrap(Path.Combine(Path.GetDirectoryName(new Uri(Assembly.GetExecutingAssembly().CodeBase).LocalPath), STR_AddonPluginFinderdll), typeof(AddonPluginFinder.AddonPluginFinderClass).ToString() );


                   // The finder's log is deleted once per scan, on the first file that reaches
                   // this point, so it only holds entries from the current scan.
                   if (bDeleteLog)
                   {
                      bDeleteLog = false;
                      File.Delete(refAddonPluginLoader.GetLogFileName());
                   }

                   //Plugins in the specified plugin file name
                   List<Type> listPlugTypes = refAddonPluginLoader.TryLoadingAddonPlugin(AddonPluginFileName, typeof(IAxisVMDotNetAddonPluginInterface_v1_0));
                   
                   
                   // Unload the temporary loader domain
                   AppDomain.Unload(aDomain);
 

                   foreach (Type pType in listPlugTypes)
                   {
                      // This runs after the loader domain is unloaded, so the add-on assembly is
                      // loaded into this domain here, through CurrentDomain_AssemblyResolve when
                      // normal probing fails.
                      object objAddonPlugin = Activator.CreateInstance(pType);
                      // Keys are file names, so a file holds at most one entry. A second matching
                      // type in the same file, or a file already in a kept list, makes Add throw.
                      // The inner catch logs it and moves on to the next file.
                      dictAddonPlugins.Add(AddonPluginFileName, objAddonPlugin);
                      
                      IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0) objAddonPlugin;
                      // Both dictionaries always receive the same keys in the same order, and the
                      // handle setters below pair their Values lists by index on that basis.
                      dictAddonPluginsSubver.Add(AddonPluginFileName, 0);
                   }
               }
               catch(Exception ex)
               {
                  vWriteExceptionToLog(string.Format("FindNewAddonPlugins('{0}', '{1}')", AddonPluginBasePath, AddonPluginSearchPattern), ex);
               }

             } //end foreach
         }
         catch(Exception ex)
         {
            vWriteExceptionToLog("FindNewAddonPlugins", ex);
         }

         // This is cleared so that later assembly resolves do not probe the last scanned add-on
         // folder.
         currentAddonPluginPath = "";
         // When the list was recreated, iPrevNumber is 0, so this is the full count. For example,
         // 3 kept entries plus 2 found here returns 2.
         return (dictAddonPlugins.Count - iPrevNumber); //New AddonPlugins number
      }




      #endregion





      #region Public methods


      /// <summary>Searching for AddonPlugins and create a list from them.</summary>
      /// <param name="AddonPluginBasePath">The base path for the searching (sub-folders also).</param>
      /// <param name="AddonPluginSearchPattern">The filter pattern (e.g. *.dll etc.).</param>
      /// <param name="CreateNewList">Creates a new list from AddonPlugins. If this is '0', the new AddonPlugins will be added to the already loaded AddonPlugins;
      /// otherwise a new list will be created from the AddonPlugins.</param>
       /// <returns>Number of newly loaded AddonPlugins.</returns>
      public int FindAddonPlugins(string AddonPluginBasePath, string AddonPluginSearchPattern, int CreateNewList)
      {
         // Any non-zero CreateNewList discards previously loaded add-ons. Zero appends to them.
         return FindNewAddonPlugins(AddonPluginBasePath, AddonPluginSearchPattern, (CreateNewList != 0));
      }




      /// <summary>Gets the AddonPlugin file name (with path) by its index order from the internal list.</summary>
      /// <param name="AddonPluginIndex">The index number.</param>
      /// <returns>The AddonPlugin file name if succeeded, otherwise returns '""' if 'AddonPluginIndex' is out of range, 
      /// or exception occured.</returns>
      public string GetAddonPluginFileName(int AddonPluginIndex)
      {
         try
         {
            if (dictAddonPlugins != null)
            {
               // A negative index passes this check and then throws in the indexer, which is
               // caught below and returns "".
               if (AddonPluginIndex < dictAddonPlugins.Count)
               {
                  // Indexes follow the key enumeration of the dictionary at the time of the call.
                  // The host should read them after a scan and not across scans.
                  List<string> listAddonPlugins = new List<string>(dictAddonPlugins.Keys);

                  return listAddonPlugins[AddonPluginIndex];
               }
               else
               {
                  return @"";
               }
            }
            else
            {
               return @"";
            }
            
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("GetAddonPluginFileName({0})", AddonPluginIndex), ex);
            return @"";
         }
      }





      /// <summary>Forces garbage collection.</summary>
      /// <returns>Returns '1'.</returns>
     public int GC_Collect()
     {
        // WaitForPendingFinalizers lets finalizers of released COM wrappers run before returning
        // to the host.
        GC.Collect();
        GC.WaitForPendingFinalizers();

        return 1;
     }





      /// <summary>Gets the number of AddonPlugins (interface type items) in memory.</summary>
      /// <returns>Returns the number of loaded AddonPlugins in the memory, or '0' if no list was created yet.</returns>
      public int Count()
      {
         if (dictAddonPlugins != null)
         {
            return dictAddonPlugins.Count;
         }
         else
         {
            return 0;
         }
      }






      /// <summary>Gets the version of the plugin.</summary>
      /// <param name="AddonPluginFileName">Loaded AddonPlugin file name.</param>
      /// <returns>Returns version of the AddonPlugin if succeeded, otherwise returns '-1' when exception occurred or '-2' if no AddonPlugin list exists.</returns>
      public int GetVersion(string AddonPluginFileName)
      {
         try
         {
            // When no search has run yet, this returns -2. An unknown file name throws
            // KeyNotFoundException, which is logged and returns -1.
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // The version comes from the add-on object. The stored subversion entry is only
               // looked up, which still makes an unknown key fail.
               return ifPlugin.Version;
            }
            else
            {
               return -2;
            }
         }
         catch(Exception ex)
         {
            vWriteExceptionToLog(string.Format("GetVersion('{0}')", AddonPluginFileName), ex);
            return -1;
         }
      }




      /// <summary>Gets the subversion of the plugin.</summary>
      /// <param name="AddonPluginFileName">Loaded AddonPlugin file name.</param>
      /// <returns>Returns subversion of the AddonPlugin if succeeded, otherwise returns '-1' when exception occurred or '-2' if no AddonPlugin list exists.</returns>
      public int GetSubVersion(string AddonPluginFileName)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               return ifPlugin.SubVersion;
            }
            else
            {
               return -2;
            }
         }
         catch(Exception ex)
         {
            // The log label here reads GetVersion, so entries from this method appear under that
            // name in the log.
            vWriteExceptionToLog(string.Format("GetVersion('{0}')", AddonPluginFileName), ex);
            return -1;
         }
      }






      /// <summary>Sets the main form handle of AxisVM to its AddonPlugins objects to call the AxisVM form from AddonPlugins.</summary>
      /// <param name="FormHandle">AxisVM main form (caption) handle.</param>
      /// <returns>Returns the main form handle if succeeded, or -1 if failed.</returns>
      public int SetAxisVMMainFormHandle(int FormHandle)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               // Both Values lists are copied from dictionaries built together, so index i refers
               // to the same file in each.
               List<object> listAddonPlugins = new List<object>(dictAddonPlugins.Values);
               List<int> listAddonPluginsSubver = new List<int>(dictAddonPluginsSubver.Values);

               for (int i = 0; i < listAddonPlugins.Count; i++)
               {
                  int SubVer = listAddonPluginsSubver[i];
                  IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)listAddonPlugins[i];
                  ifPlugin.AxisVMMainFormHandle = FormHandle;
               }
            }
            // The handle is echoed back even when no list exists yet. In that case no add-on
            // receives it, so the call must come after FindAddonPlugins.
            return FormHandle;
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("SetAxisVMMainFormHandle({0})", FormHandle), ex);
            return -1;
         }
      }







      /// <summary>Sets the application handle of AxisVM to its AddonPlugins objects to call the AxisVM form from AddonPlugins.</summary>
      /// <param name="ApplicationHandle">AxisVM application handle.</param>
      /// <returns>Returns the application handle if succeeded, or -1 if failed.</returns>
      public int SetAxisVMApplicationHandle(int ApplicationHandle)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               List<object> listAddonPlugins = new List<object>(dictAddonPlugins.Values);
               List<int> listAddonPluginsSubver = new List<int>(dictAddonPluginsSubver.Values);

               for (int i = 0; i < listAddonPlugins.Count; i++)
               {
                  int SubVer = listAddonPluginsSubver[i];
                  IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)listAddonPlugins[i];
                  ifPlugin.AxisVMApplicationHandle = ApplicationHandle;
               }
            }
            // As with the main form handle, nothing is stored when no list exists, yet the handle
            // is still returned.
            return ApplicationHandle;
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("SetAxisVMApplicationHandle({0})", ApplicationHandle), ex);
            return -1;
         }
      }








      /////////////////////////////////////////////////////////////////////////////////////////////////////////////






      #region AxisVM plugin functions



      /// <summary>Gets the AddonPlugin menu item text in English.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <returns>Returns AddonPlugin menu item text in English.</returns>
      public string Plugin_GetMenuItemText(string AddonPluginFileName)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // This returns "" both when no list exists and on failure, so the host cannot tell
               // those cases from an empty menu text.
               return ifPlugin.Plugin_MenuItemText;
            }
            else
            {
               return "";
            }
         }
         catch(Exception ex)
         {
            vWriteExceptionToLog(string.Format("Plugin_GetMenuItemText('{0}')", AddonPluginFileName), ex);
            return @"";
         }
      }




      /// <summary>Gets the menu item text translated to the corresponding IAxisVMApplication.Language.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <param name="PrgLang">IAxisVMApplication.Language.</param>
      /// <returns>Returns the translated text if succeeded or '""' if failed (the 'Plugin_MenuItemText' will be used).</returns>
      public string Plugin_GetTranslatedMenuItemText(string AddonPluginFileName, int PrgLang)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // An empty result means the host falls back to Plugin_MenuItemText.
               return ifPlugin.Plugin_GetTranslatedMenuItemText(PrgLang);
            }
            else
            {
               return "";
            }
         }
         catch(Exception ex)
         {
            vWriteExceptionToLog(string.Format("Plugin_GetTranslatedMenuItemText('{0}', {1})", AddonPluginFileName, PrgLang), ex);
            return @"";
         }
      }




      /// <summary>Examines the AddonPlugin menu item state depending on main form state (one element of IAxisVMApplication2). This function is called
      /// by the 'Server' plugin whenever the state of the main form is changed.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <param name="iAxisVMApp">The handle of IAxisVMApplication.</param>
      /// <returns>Returns the AddonPlugin's result. Returns '-2' if no AddonPlugin list exists; '-1' if failed.</returns>
      public int Plugin_IsMenuItemEnabled(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp)
      {
         int Done;

         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // The add-on's own return value is passed through unchanged, so an add-on returning
               // -1 or -2 looks like a server-side failure.
               Done = ifPlugin.Plugin_IsMenuItemEnabled(iAxisVMApp);
            }
            else
            {
               Done = -2;
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Plugin_IsMenuItemEnabled('{0}', '{1}')", AddonPluginFileName, iAxisVMApp), ex);
            Done = -1;
         }

         // The COM application object is dropped and a full collection is forced on every call.
         // This releases the runtime callable wrapper so the host's reference count falls before
         // control returns. The same sequence follows every call that receives iAxisVMApp.
         iAxisVMApp = null;
         GC.Collect();
         GC.WaitForPendingFinalizers();

         return Done;
      }





      /// <summary>Examines the AddonPlugin menu item state depending on main form state (one element of IAxisVMApplication2). This function is called
      /// by the 'Server' plugin whenever the state of the main form is changed.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <param name="iAxisVMApp">The handle of IAxisVMApplication.</param>
      /// <returns>Returns the AddonPlugin's result. Returns '-2' if no AddonPlugin list exists; '-1' if failed.</returns>
      public int Plugin_IsMenuItemVisible(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp)
      {
         int Done;
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               Done = ifPlugin.Plugin_IsMenuItemVisible(iAxisVMApp);
            }
            else
            {
               Done = -2;
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Plugin_IsMenuItemVisible('{0}', '{1}')", AddonPluginFileName, iAxisVMApp), ex);
            Done = -1;
         }

         // The host object is released here in the same way as in Plugin_IsMenuItemEnabled.
         iAxisVMApp = null;
         GC.Collect();
         GC.WaitForPendingFinalizers();

         return Done;
      }





      /// <summary>Examines the AddonPlugin has modal window.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <returns>Returns '1' if the AddonPlugin has modal window or '0' if not or exception occured;</returns>
      public int Plugin_GetIsModalWindow(string AddonPluginFileName)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               return ifPlugin.Plugin_IsModalWindow;
            }
            else
            {
               // Both "no list" and failure map to 0, meaning not modal.
               return DEFAULT_GetIsAddonPluginModalWindow;
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Plugin_GetIsModalWindow('{0}')", AddonPluginFileName), ex);
            return DEFAULT_GetIsAddonPluginModalWindow;
         }
      }




      /// <summary>Called by the 'Server' plugin to initialize some things.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <param name="iAxisVMApp">The handle of IAxisVMApplication.</param>
      public void Plugin_Init(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // Failures are only logged, because this method has no return value to report them
               // to the host.
               ifPlugin.Plugin_Init(iAxisVMApp);
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Plugin_Init('{0}', '{1}')", AddonPluginFileName, iAxisVMApp), ex);
         }

         // The host object is released even when initialization threw.
         iAxisVMApp = null;
         GC.Collect();
         GC.WaitForPendingFinalizers();
      }





      /// <summary>Called by the 'Server' plugin to close all things.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <param name="iAxisVMApp">The handle of IAxisVMApplication.</param>
      public void Plugin_Deinit(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // A Deinit failure is logged, and the add-on object stays in the list.
               ifPlugin.Plugin_Deinit(iAxisVMApp);
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Plugin_Deinit('{0}', '{1}')", AddonPluginFileName, iAxisVMApp), ex);
         }

         iAxisVMApp = null;
         GC.Collect();
         GC.WaitForPendingFinalizers();
      }






      /// <summary>Executes the AddonPlugin.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <param name="iAxisVMApp">The handle of IAxisVMApplication.</param>
      /// <returns>Returns the AddonPlugin's result. Returns '-2' if no AddonPlugin list exists; '-1' if failed.</returns>
      public int Plugin_Execute(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp)
      {
         int Done;
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               Done = ifPlugin.Plugin_Execute(iAxisVMApp);
            }
            else
            {
               Done = -2;
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Plugin_Execute('{0}', '{1}')", AddonPluginFileName, iAxisVMApp), ex);
            Done = -1;
         }

         // Execute may be long-running, and the host reference is released only after it returns.
         iAxisVMApp = null;
         GC.Collect();
         GC.WaitForPendingFinalizers();

         return Done;
      }





      #endregion




      /////////////////////////////////////////////////////////////////////////////////////////////////////////////






      #region AxisVM addon functions




      /// <summary>Gets the AddonPlugin item text in English.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <returns>Returns AddonPlugin item text in English.</returns>
      public string Addon_GetHintText(string AddonPluginFileName)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // Same as the menu text: "" covers both no list and failure.
               return ifPlugin.Addon_HintText;
            }
            else
            {
               return "";
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Addon_GetHintText('{0}')", AddonPluginFileName), ex);
            return @"";
         }
      }






      /// <summary>Gets the item text translated to the corresponding IAxisVMApplication.Language.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <param name="PrgLang">IAxisVMApplication.Language.</param>
      /// <returns>Returns the translated text if succeeded or '""' if failed (the 'Addon_HintText' will be used).</returns>
      public string Addon_GetTranslatedHintText(string AddonPluginFileName, int PrgLang)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // An empty result tells the host to use Addon_HintText.
               return ifPlugin.Addon_GetTranslatedHintText(PrgLang);
            }
            else
            {
               return "";
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Addon_GetTranslatedHintText('{0}', {1})", AddonPluginFileName, PrgLang), ex);
            return @"";
         }
      }




      /// <summary>Examines the AddonPlugin button state depending on main form state (one element of IAxisVMApplication2). This function is called
      /// by the 'Server' plugin whenever the state of the main form is changed.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <param name="iAxisVMApp">The handle of IAxisVMApplication.</param>
      /// <returns>Returns the AddonPlugin's result. Returns '-2' if no AddonPlugin list exists; '-1' if failed.</returns>
      public int Addon_IsItemEnabled(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp)
      {
         int Done;

         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               Done = ifPlugin.Addon_IsItemEnabled(iAxisVMApp);
            }
            else
            {
               Done = -2;
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Addon_IsItemEnabled('{0}', '{1}')", AddonPluginFileName, iAxisVMApp), ex);
            Done = -1;
         }

         // The host object is released here as in the other calls that take iAxisVMApp.
         iAxisVMApp = null;
         GC.Collect();
         GC.WaitForPendingFinalizers();

         return Done;
      }






      /// <summary>Examines the AddonPlugin button state depending on main form state (one element of IAxisVMApplication2). This function is called
      /// by the 'Server' plugin whenever the state of the main form is changed.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <param name="iAxisVMApp">The handle of IAxisVMApplication.</param>
      /// <returns>Returns the AddonPlugin's result. Returns '-2' if no AddonPlugin list exists; '-1' if failed.</returns>
      public int Addon_IsItemVisible(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp)
      {
         int Done;
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               Done = ifPlugin.Addon_IsItemVisible(iAxisVMApp);
            }
            else
            {
               Done = -2;
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Addon_IsItemVisible('{0}', '{1}')", AddonPluginFileName, iAxisVMApp), ex);
            Done = -1;
         }

         iAxisVMApp = null;
         GC.Collect();
         GC.WaitForPendingFinalizers();

         return Done;
      }




      /// <summary>Examines the AddonPlugin has modal window.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <returns>Returns '1' if the AddonPlugin has modal window or '0' if not or exception occured;</returns>
      public int Addon_GetIsModalWindow(string AddonPluginFileName)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               return ifPlugin.Addon_IsModalWindow;
            }
            else
            {
               // 0 here means not modal, as in Plugin_GetIsModalWindow.
               return DEFAULT_GetIsAddonPluginModalWindow;
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Addon_GetIsModalWindow('{0}')", AddonPluginFileName), ex);
            return DEFAULT_GetIsAddonPluginModalWindow;
         }
      }





      /// <summary>Reads the icon bitmap from the AddonPlugin as base64.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <returns>Returns the icon file as base64 if succeeded, otherwise returns null.</returns>
      public string Addon_GetIconBitmapB64(string AddonPluginFileName)
      {
         byte[] bytesIconBitmap = null;

         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // A null bitmap makes ToBase64String throw, so it is logged and reported as null.
               // An empty array gives "".
               bytesIconBitmap = ifPlugin.Addon_IconBitmap;

               return Convert.ToBase64String(bytesIconBitmap);
            }
            else
            {
               // null, not "", signals that no icon is available, so the host must check for null.
               return null;
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Addon_GetIconBitmapB64('{0}')", AddonPluginFileName), ex);
            return null;
         }
      }




      /// <summary>Reads the 'color mask' to the image from the AddonPlugin. " Specifies the location of a pixel on an image
      /// that represents the color being substituted for the transparent color " (from Microsoft Docs).</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <returns>Returns the 'clMsk' color mask if succeeded, otherwise returns '0'.</returns>
      public int Addon_GetIconBitmapTransparentColor(string AddonPluginFileName)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // 0 is also a valid color value, so it cannot tell failure apart from an actual
               // mask.
               return ifPlugin.Addon_IconBitmapTransparentColor;
            }
            else
            {
               return 0;
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Addon_GetIconBitmapTransparentColor('{0}')", AddonPluginFileName), ex);
            return 0;
         }
      }



      /// <summary>Gets the ID for the form in which AddonPlugin button is placed.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <returns>Returns the ID of the form in which AddonPlugin button has to be placed if succeeded, otherwise returns '-2' if no AddonPlugin list exists,
      /// or returns '-1' if error occurrred.</returns>
      public int Addon_GetButtonPlaceFormId(string AddonPluginFileName)
      {
         int GetButtonPlaceFormId;
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // -2 and -1 are reserved for the server's own outcomes, so an add-on should not use
               // them as IDs.
               GetButtonPlaceFormId = ifPlugin.Addon_ButtonPlaceFormId;
            }
            else
            {
               GetButtonPlaceFormId = -2;
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Addon_GetButtonPlaceFormId('{0}')", AddonPluginFileName), ex);
            GetButtonPlaceFormId = -1;
         }

         return GetButtonPlaceFormId;
      }






      /// <summary>Gets the ID for the toolbar in which AddonPlugin button is to be placed.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <returns>Returns the ID of the toolbar in which AddonPlugin button has to be placed if succeeded, otherwise returns '-2' 
      /// if no AddonPlugin list exists, or returns '-1' if error occurred.</returns>
      public int Addon_GetButtonPlaceToolbarId(string AddonPluginFileName)
      {
         int GetButtonPlaceToolbarId;

         try

         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // The same -2/-1 convention as the form ID applies here.
               GetButtonPlaceToolbarId = ifPlugin.Addon_ButtonPlaceToolbarId;
            }
            else
            {
               GetButtonPlaceToolbarId = -2;
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Addon_GetButtonPlaceToolbarId('{0}')", AddonPluginFileName), ex);
            GetButtonPlaceToolbarId = -1;
         }

         return GetButtonPlaceToolbarId;
      }




      /// <summary>Sets the specified AddonPlugin form window handle to its object (an physically 'IAxisVMDotNetAddonPluginInterface_v1_0'-type one) to call the AxisVM form from AddonPlugins.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <param name="FormHandle">AxisVM main form (caption) handle.</param>
      public void Addon_SetFormHandle(string AddonPluginFileName, int FormHandle)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // This is set per add-on, unlike SetAxisVMMainFormHandle, which sets a handle on
               // every add-on.
               ifPlugin.Addon_FormHandle = FormHandle;
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Addon_SetFormHandle('{0}', {1})", AddonPluginFileName, FormHandle), ex);
         }
      }






      /// <summary>Called by the 'Server' plugin to initialize some things.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <param name="iAxisVMApp">The handle of IAxisVMApplication.</param>
      public void Addon_Init(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // Failures are logged only. The host gets no signal that initialization did not
               // complete.
               ifPlugin.Addon_Init(iAxisVMApp);
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Addon_Init('{0}', '{1}')", AddonPluginFileName, iAxisVMApp), ex);
         }

         // The host reference is released as after every call that receives iAxisVMApp.
         iAxisVMApp = null;
         GC.Collect();
         GC.WaitForPendingFinalizers();
      }





      /// <summary>Called by the 'Server' plugin to close all things.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <param name="iAxisVMApp">The handle of IAxisVMApplication.</param>
      public void Addon_Deinit(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp)
      {
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // A Deinit failure is logged, and the add-on stays loaded.
               ifPlugin.Addon_Deinit(iAxisVMApp);
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Addon_Deinit('{0}', '{1}')", AddonPluginFileName, iAxisVMApp), ex);
         }

         iAxisVMApp = null;
         GC.Collect();
         GC.WaitForPendingFinalizers();
      }






      /// <summary>Executes the AddonPlugin.</summary>
      /// <param name="AddonPluginFileName">AddonPlugin file name.</param>
      /// <param name="iAxisVMApp">The handle of IAxisVMApplication.</param>
      /// <returns>Returns the AddonPlugin's result. Returns '-2' if no AddonPlugin list exists; '-1' if failed.</returns>
      public int Addon_Execute(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp)
      {
         int Done;
         try
         {
            if (dictAddonPlugins != null && dictAddonPluginsSubver != null)
            {
               int SubVer = dictAddonPluginsSubver[AddonPluginFileName];
               IAxisVMDotNetAddonPluginInterface_v1_0 ifPlugin = (IAxisVMDotNetAddonPluginInterface_v1_0)dictAddonPlugins[AddonPluginFileName];

               // The add-on's result is returned as it is. -2 and -1 are ambiguous if the add-on
               // itself returns them.
               Done = ifPlugin.Addon_Execute(iAxisVMApp);
            }
            else
            {
               Done = -2;
            }
         }
         catch (Exception ex)
         {
            vWriteExceptionToLog(string.Format("Addon_Execute('{0}', '{1}')", AddonPluginFileName, iAxisVMApp), ex);
            Done = -1;
         }


         // The host reference is released only after the add-on's Execute returns.
         iAxisVMApp = null;
         GC.Collect();
         GC.WaitForPendingFinalizers();

         return Done;
      }


      #endregion








      #endregion

   }
}
