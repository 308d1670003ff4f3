// Stands in for the Windows Script Host shell object (ProgId "WScript.Shell"), a host program that cannot run here.
// CreateObject("WScript.Shell") finds WshShell by its ProgId. Only the members the parts call: the desktop folder,
// environment strings, and a shortcut that Save writes as a plain text file a user can read (target, folder, window style).
using System;
using System.IO;
using System.Runtime.InteropServices;

namespace IWshRuntimeLibrary
{
    [ProgId("WScript.Shell")]
    public class WshShell
    {
        /// <summary>Only "Desktop" is asked for: the user's desktop folder (XDG_DESKTOP_DIR where set).</summary>
        public string SpecialFolders(object name) =>
            string.Equals(name as string, "Desktop", StringComparison.OrdinalIgnoreCase) ? Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) : "";

        public string ExpandEnvironmentStrings(string src) => Environment.ExpandEnvironmentVariables(src);

        public WshShortcut CreateShortcut(string pathLink) => new WshShortcut { FullName = pathLink };
    }

    public class WshShortcut
    {
        public string FullName { get; internal set; }
        public string TargetPath { get; set; } = "";
        public string WorkingDirectory { get; set; } = "";
        public int WindowStyle { get; set; } = 1;

        public void Save() => File.WriteAllText(FullName,
            "[Shortcut]" + Environment.NewLine + "TargetPath=" + TargetPath + Environment.NewLine +
            "WorkingDirectory=" + WorkingDirectory + Environment.NewLine + "WindowStyle=" + WindowStyle + Environment.NewLine);
    }
}
