/*
 * Loads an assembly from a file's raw bytes into the current application domain and returns the
 * types in it whose interface list contains a given interface type. The constructor fixes a log
 * path in the temp folder. Any exception during loading or type scanning is appended to that log,
 * and whatever types were collected so far are returned, often none.
 */
using System;
using System.IO;
using System.Reflection;
using System.Text;
using System.Collections.Generic;

namespace AddonPluginFinder
{
    [Serializable]
    public class AddonPluginFinderClass
    {
        private const string   STR_LogFileName    = "_ERROR.LOG";
        private       string   logFolder          = "";
        private       string   logFileName        = "";
        
        public AddonPluginFinderClass()
        {
            // The log name joins the executing assembly's file name and the suffix, so a host
            // named Host.dll logs to Host.dll_ERROR.LOG in the temp folder.
            FileInfo fi   = new FileInfo(Assembly.GetExecutingAssembly().Location);
            logFolder     = System.IO.Path.GetTempPath();

            if (! logFolder.EndsWith("\\"))
            {
                logFolder +=  "\\";
            }

            logFileName = logFolder + fi.Name + STR_LogFileName;
        }

        public List<Type> TryLoadingAddonPlugin(string FileName, Type TypeOfInterfaceToFind)
        {
            List<Type> types = new List<Type>();
            
            try 
            {
                // A null or empty result means the file could not be read, so nothing is loaded
                // and the empty list is returned.
                byte[] b = GetAssemblyAsBytes(FileName);
                if (b != null && b.Length > 0)
                {
                    Assembly asm = AppDomain.CurrentDomain.Load(b);
                    
                    Type[] typesInAsm = asm.GetTypes();
                    foreach (Type type in typesInAsm)
                    {
                        Type[] ifaceTypes = type.GetInterfaces();
                        foreach (Type iface in ifaceTypes)
                        {
                            // Breaking after a match stops scanning that type's interfaces, so
                            // each type is added at most once.
                            if (iface.Equals(TypeOfInterfaceToFind))
                            {
                                types.Add(type);
                                break;
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                StringBuilder sb = new StringBuilder();
                sb.AppendLine("=================================================================================================================");
                sb.AppendLine(FileName);
                sb.AppendLine("=================================================================================================================");
                sb.AppendLine("AddonPluginFinder.TryLoadingAddonPlugin Exception:"); 
                sb.AppendLine(ex.ToString());
                sb.AppendLine();
                // GetTypes throws this when some types cannot be loaded, and then no types from
                // the assembly are returned; its LoaderExceptions give the cause for each failing
                // type.
                if (ex is ReflectionTypeLoadException) 
                {
                    sb.AppendLine("ReflectionTypeLoadException:"); 
                    sb.AppendLine("============================");
                    
                    ReflectionTypeLoadException reflEx = ex as ReflectionTypeLoadException;
                    
                    foreach (Exception exLoader in reflEx.LoaderExceptions)
                    {
                        sb.AppendLine(exLoader.ToString());
                    }
                }
                sb.AppendLine();
                // AppendText creates the log if it is missing and appends otherwise; an error
                // while writing escapes this method.
                using (StreamWriter sw = File.AppendText(logFileName))
                {
                    sw.WriteLine(sb.ToString());
                }
            }
            
            return types;
        }

        private byte[] GetAssemblyAsBytes(string FileName)
        {
            byte[] data;
            try
            {
                FileInfo fi    = new FileInfo(FileName);
                // The buffer is sized to the file's length and filled by one Read call.
                data           = new byte[fi.Length];
                using (FileStream fs = new FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.Read))
                {
                    fs.Read(data, 0, data.Length);
                    fs.Close();
                }
                return data;
            }
            catch
            {
                return null;
            }
        }

        /// <summary>
        /// Lets callers find where load failures were written.
        /// </summary>
        public string GetLogFileName()
        {
            return logFileName;
        }
    }
}
