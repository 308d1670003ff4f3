/*
 * Runs one action chosen by a number in the first argument after the program path, and reports its
 * outcome as the process exit code. The raw command line is split by CommandLineHelper. The number
 * selects an update check on start, an update check for the TWK module, a license check, an info
 * dialog or opening the support link, and each branch reads its values from fixed argument
 * positions. Any result below zero is shown in a message box before it becomes the exit code.
 */
using Welravik.Apps.Core;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;

namespace Welravik.Apps.TWKManager
{
    internal static class Module1
    {
        [System.STAThread()]
        public static void Main()
        {
            string fullCommand = System.Environment.CommandLine;
            string[] args = CommandLineHelper.CreateArgs(fullCommand);
            // Stays -1 when no mode number is given or it matches none of 0 to 5, which leads to
            // the error box below.
            int result = -1;

            if (args.Length > 1)
            {
                if (Conversions.ToDouble(args[1]) == 0d)
                {
                    string catalog = args[2];
                    result = System.Convert.ToInt32(WelravikUpdater.CheckOnStart(catalog));
                }
                else if (Conversions.ToDouble(args[1]) == 1d)
                {
                    // Mode 1 reads, in order, the major, minor and build numbers, a lock ID, a
                    // catalog and a silent value.
                    var vMajor = Conversions.ToInteger(args[2]);
                    var vMinor = Conversions.ToInteger(args[3]);
                    var vBuild = Conversions.ToInteger(args[4]);
                    var lockID = Conversions.ToInteger(args[5]);
                    string catalog = args[6];
                    var silent = Conversions.ToInteger(args[7]);

                    ModulInfo mi = new ModulInfo()
                    {
                        ModulName = "TWK",
                        InstallierteVersion = new VersionInfo(vMajor, vMinor, vBuild)
                    };

                    var mil = new List<ModulInfo> { mi };
                    var iRes = WelravikUpdater.RunUpdateCheck(mil, lockID, "", silent, catalog, true, "DE");
                    // Exit code 1 only when the update was chosen; nothing to do, an offer left
                    // alone or a failure (all urIgnore) give 0.
                    switch (iRes)
                    {
                        case Welravik.Apps.Core.EUpdaterResult.urIgnore:
                            {
                                result = 0;
                                break;
                            }
                        default:
                            {
                                result = 1;
                                break;
                            }
                    }
                }
                else if (Conversions.ToDouble(args[1]) == 2d)
                {
                    int securityLevel = Conversions.ToInteger(args[2]);
                    string language = args[3].ToString();
                    int sslKey = Conversions.ToInteger(args[4]);
                    // A requested level of 7 is checked as level 8; modes 2 and 3 run the same
                    // check.
                    if (securityLevel == 7)
                        securityLevel = 8;
                    result = System.Convert.ToInt32(LicenseCheck.IsLicenseOK(sslKey, "TWK", securityLevel, language));
                }
                else if (Conversions.ToDouble(args[1]) == 3d)
                {
                    int securityLevel = Conversions.ToInteger(args[2]);
                    string language = args[3].ToString();
                    int sslKey = Conversions.ToInteger(args[4]);
                    if (securityLevel == 7)
                        securityLevel = 8;
                    result = System.Convert.ToInt32(LicenseCheck.IsLicenseOK(sslKey, "TWK", securityLevel, language));
                }
                else if (Conversions.ToDouble(args[1]) == 4d)
                {
                    string appUserModelID = args[2];
                    string fullFileName = args[3];
                    string version = args[4];
                    // The dialog gets the folder of the passed file name, not the file itself.
                    AppInfo.ShowInfo(null, "TWK", appUserModelID, version, Path.GetDirectoryName(fullFileName), false);
                    result = 0;
                }
                else if (Conversions.ToDouble(args[1]) == 5d)
                {
                    Process.Start(AppsResourceManager.GetSupportLink());
                    result = 0;
                }
            }

            if (result < 0)
                Interaction.MsgBox("TWK Manager Error: " + Conversions.ToString(result) + "\r\n" + string.Join("\r\n", args, 1, Math.Max(0, Math.Min(args.Length - 1, 4))));
            System.Environment.ExitCode = result;
        }
    }

}
