using System;
using System.Collections.Generic;
using System.Reflection;
using System.IO;
using System.Runtime.InteropServices;

namespace AxisVMDotNetPluginServer
{
	[Serializable]
	[Guid("358E5077-4A91-4179-897E-DC3EF40C3198")]
	[ComVisible(true)]
	[ClassInterface(ClassInterfaceType.AutoDual)]
	public class AxisVMDotNetPluginServerClass : IAxisVMDotNetPluginServerInterface
	{
		//Const
		const string STR_DomainPluginLoader = "PluginLoader";
		const string STR_PluginFinderdll = "AddonPluginFinder.FW4.dll";
		const string STR_AxisVMDotNetPluginInterfacedll = "AxisVMDotNetPluginInterface.dll";

		string asmPath = "";
		string currentPluginPath = "";

		/// <summary>
		/// dictionary of the plugins: key:plugin file name; value: object
		/// </summary>
		Dictionary<string, object> dictPlugins;
		/// <summary>
		/// dictionary of the plugins: key:plugin file name; value: menuitem text
		/// </summary>
		Dictionary<string, string> dictMenuItemTexts;

		/// <summary>
		/// Class constructor
		/// </summary>
		public AxisVMDotNetPluginServerClass()
		{
			//Set the path of this assembly, we'll search for the dll referenced by the othe assembliess in this directory as well
			FileInfo fi = new FileInfo(Assembly.GetExecutingAssembly().Location);
			asmPath = fi.DirectoryName;
			// Paths are built by plain concatenation, so a trailing backslash is required.
			if (!asmPath.EndsWith("\\"))
				asmPath += "\\";

			// The handler is added once per instance, and every instance adds its own.
			AppDomain.CurrentDomain.AssemblyResolve += new ResolveEventHandler(CurrentDomain_AssemblyResolve);
		}

		/// <summary>
		/// Loads the assembly into a byte array
		/// </summary>
		/// <param name="FileName"></param>
		/// <returns></returns>
		byte[] GetAssemblyAsBytes(string FileName)
		{
			try
			{
				FileInfo fi = new FileInfo(FileName);
				// The whole file is read into memory sized from its length; on any I/O error null
				// is returned and the resolver reports the assembly as not found.
				Byte[] buff = new byte[fi.Length];
				using (FileStream fs = new FileStream(FileName, FileMode.Open, FileAccess.Read))
				{
					fs.Read(buff, 0, buff.Length);
					fs.Close();
				}
				return buff;
			}
			catch
			{
				return null;
			}
		}

		/// <summary>
		/// This event is fired awhen searching for an assembly reference which cant be found directly
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="args"></param>
		/// <returns></returns>
		Assembly CurrentDomain_AssemblyResolve(object sender, ResolveEventArgs args)
		{
			byte[] buffer = null;

			int commaIndex = args.Name.IndexOf(",");
			string dllName = string.Format("{0}.dll", commaIndex >= 0 ? args.Name.Substring(0, commaIndex) : args.Name);
			// This assembly's own folder is searched before the folder of the plugin being loaded,
			// so a dll of the same name there takes precedence.
			if (File.Exists(asmPath + dllName))
				buffer = GetAssemblyAsBytes(asmPath + dllName);
			else if(File.Exists(currentPluginPath + dllName))
				buffer = GetAssemblyAsBytes(currentPluginPath + dllName);


			// Loading from bytes instead of the path leaves the file on disk unlocked.
			if (buffer != null && buffer.Length > 0)
				return AppDomain.CurrentDomain.Load(buffer);
			
			return null; //Assembly could not be find
		}
		
		#region IAxisVMDotNetPluginServerInterface members

		/// <summary>
		/// This member finds the plugins in a given directory. The search process runs recursively.
		/// </summary>
		/// <param name="PluginBasePath">Base path for the plugin search</param>
		/// <param name="PluginSearchPattern">Search pattern e.g. *.dll</param>
		/// <returns>number of found plugins</returns>
		public int FindPlugins(string PluginBasePath, string PluginSearchPattern)
		{
			// Both dictionaries are replaced on every search, so earlier results and instances are
			// dropped even when the search fails.
			dictPlugins = new Dictionary<string, object>();
			dictMenuItemTexts = new Dictionary<string, string>();
			try
			{
				// A missing or unreadable base path throws here, and the outer catch returns 0
				// plugins.
				string[] PluginFiles = Directory.GetFiles(PluginBasePath, PluginSearchPattern, SearchOption.AllDirectories);
				//Plugins are laded in a new appdomin by the PluginLoaderClass. This method contaisn the Assembly.LoadFrom method, and after
				//the classes IAxisVMDotNetPluginInterface interface are returned. Explanation for laoding the plugins in a different appdomain:
				//The load method locks the assembly, until the Assembly is unloaded. Loading it in a new appDomain allows the controlled unloading of 
				//the assembly. To get the classes back to the original appdomain the class can not inherit from MarshalByRefObject, so we have to call the
				//search method through the remoting (well not real remoting however)
				foreach (string pluginFile in PluginFiles) //Iterates through the found files
				{
					try
					{
						//resolve the plugin's path so the dll file can be found while loading the plugin
						FileInfo pluginfi = new FileInfo(pluginFile);
						// The resolve handler reads this field, so it must be set before anything
						// from the plugin file is loaded; it is cleared again once the search
						// ends.
						currentPluginPath = pluginfi.DirectoryName;
						if (!currentPluginPath.EndsWith("\\"))
							currentPluginPath += "\\";

						// A new loader domain is created for each file and unloaded after the
						// types are read.
						AppDomain appDomain = AppDomain.CreateDomain(STR_DomainPluginLoader);
						//the try loading method is defined in the AddonPluginFinder.FW4.dll, the interface type is specified in the call.
						AddonPluginFinder.AddonPluginFinderClass pluginFinder = (AddonPluginFinder.AddonPluginFinderClass)appDomain.CreateInstanceFromAndUnwrap(
							Path.Combine(Path.GetDirectoryName(new Uri(Assembly.GetExecutingAssembly().CodeBase).LocalPath), STR_PluginFinderdll), typeof(AddonPluginFinder.AddonPluginFinderClass).ToString());
						// Only the returned types reach this domain; instances are created below,
						// after the loader domain is gone.
						List<Type> plugintypes = pluginFinder.TryLoadingAddonPlugin(pluginFile, typeof(AxisVMDotNetPluginInterface.IAxisVMDotNetPluginInterface));
						//Unload the appdomain to release the plugin assembly
						AppDomain.Unload(appDomain); 

						// Each type is added under the same file key, so a second matching type in
						// one file makes Add throw; the catch then drops the rest of that file,
						// but the first type stays registered.
						foreach (Type pluginType in plugintypes) //activate the instance and call the needed method
						{
							object plugininstance = Activator.CreateInstance(pluginType);
							dictPlugins.Add(pluginFile, plugininstance);
							AxisVMDotNetPluginInterface.IAxisVMDotNetPluginInterface p = (AxisVMDotNetPluginInterface.IAxisVMDotNetPluginInterface)plugininstance;
							//call the methods that are needed
							dictMenuItemTexts.Add(pluginFile, p.MenuItemText);
						}
					}
					catch (Exception)
					{
					}
				}

			}
			catch
			{

			}
			//loose the currentpath
			currentPluginPath = "";
			return dictPlugins.Count;
		}

		/// <summary>
		/// This method calls the plugin's MenuItemClick method
		/// </summary>
		/// <param name="PluginFileName">the plugin's full file name (with the path)</param>
		/// <returns>0: OK; -1: Error; -2: No plugins</returns>
		public int MenuItemClick(string PluginFileName)
		{
			try
			{
				// -2 means FindPlugins has never been called; after a search with no results this
				// is non-null and an unknown name yields -1.
				if (dictPlugins != null)
				{
					//Alternative solution: call the plugins directly as a MarshalByRefObject, but then the IAxisVMDotNetPluginInterface interface has 
					//to inherit from MarshalByRefObject.

					AxisVMDotNetPluginInterface.IAxisVMDotNetPluginInterface plugin =
						(AxisVMDotNetPluginInterface.IAxisVMDotNetPluginInterface)dictPlugins[PluginFileName];
					// A name that was not registered throws KeyNotFoundException, which is
					// reported as -1.
					plugin.MenuItemClick();
					return 0;
				}
				else
					return -2;
			}
			catch
			{
				return -1;
			}
		}

		/// <summary>
		/// This method sets the plugin's AxisVMMainFormHandlemember variable
		/// </summary>
		/// <param name="FormHandle"></param>
		/// <returns>FormHandle: OK; -1: Error</returns>
		public int SetAxisVMMainFormHandle(int FormHandle)
		{
			int rslt;
			try
			{
				if (dictPlugins != null)
				{
					foreach (object plugin in dictPlugins.Values)
					{
						AxisVMDotNetPluginInterface.IAxisVMDotNetPluginInterface p = (AxisVMDotNetPluginInterface.IAxisVMDotNetPluginInterface)plugin;
						p.AxisVMMainFormHandle = FormHandle;
					}
				}
				// Returning the handle lets the caller recognise success, because any handle other
				// than -1 counts as OK.
				rslt = FormHandle;   //for testing is assigned to the return value
			}
			catch
			{
				rslt = -1;
			}
			return rslt;
		}

		/// <summary>
		/// Returns the plugin's version
		/// </summary>
		/// <param name="PluginFileName">the plugin's full file name (with the path)</param>
		/// <returns>Plugin version (-1 error or invalid plugin name; -2 no pugins)</returns>
		public int GetPluginVersion(string PluginFileName)
		{
			try
			{
				if (dictPlugins != null)
				{
					AxisVMDotNetPluginInterface.IAxisVMDotNetPluginInterface plugin =
						(AxisVMDotNetPluginInterface.IAxisVMDotNetPluginInterface)dictPlugins[PluginFileName];
					return plugin.PluginVersion;
				}
				else
					return -2;
			}
			catch
			{
				return -1;
			}
		}

		/// <summary>
		/// Retirns the plugins' file name that have the given index.
		/// </summary>
		/// <param name="PluginIndex"> Index of the plugin</param>
		/// <returns>PluginFile name or empty string if theres no file for this index</returns>
		public string GetPluginFileName(int PluginIndex)
		{
			try
			{
				if (dictPlugins != null)
				{
					// A negative index passes this check and fails in the list indexer; the catch
					// turns that into an empty string.
					if (PluginIndex < dictPlugins.Count)
					{
						List<string> keys = new List<string>(dictPlugins.Keys);
						// Index order is the dictionary's key order, which lines up with
						// GetPluginMenuItemText only because both dictionaries are filled together
						// with the same keys and never have entries removed.
						return keys[PluginIndex];
					}
					else
						return "";
				}
				else
					return "";
			}
			catch
			{
				return "";
			}
		}

		/// <summary>
		/// Returns the plugins menu item text that have the given index.
		/// </summary>
		/// <param name="PluginIndex"> Index of the plugin</param>
		/// <returns>Menu item text or empty string if there's no menu item for this index</returns>
		public string GetPluginMenuItemText(int PluginIndex)
		{
			try
			{
				if (dictMenuItemTexts != null)
				{
					if (PluginIndex < dictMenuItemTexts.Count)
					{
						// Values are read in the same order as the keys of dictPlugins, so index N
						// here names the same plugin as GetPluginFileName(N).
						List<string> menuTexts = new List<string>(dictMenuItemTexts.Values);
						return menuTexts[PluginIndex];
					}
					else
						return "";
				}
				else
					return "";
			}
			catch
			{
				return "";
			}
		}
		#endregion IAxisVMDotNetPluginServerInterface members
	}
}
