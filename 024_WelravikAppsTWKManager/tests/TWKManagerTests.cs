// Tests of the TWK manager (024): the built program is run under Mono with the command line that TWK.exe gives it, on a
// display of its own (Xvfb), against the replacement update server; the user reads and clicks its windows with xdotool.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using System.Threading;
using System.Xml.Linq;
using Xunit;

namespace WelravikAppsTWKManager.Tests
{
    /// <summary>A display of its own (the other test projects show dialogs of the same names) and the update server,
    /// which the program's config is pointed at.</summary>
    public sealed class Machine : IDisposable
    {
        public readonly Process Xvfb = Process.Start(new ProcessStartInfo("Xvfb", "-displayfd 1 -nolisten tcp -screen 0 1280x1024x24") { UseShellExecute = false, RedirectStandardOutput = true });
        public readonly string Display;
        public readonly UpdateServer.UpdateServer Server = new UpdateServer.UpdateServer(Path.GetTempFileName());

        public Machine()
        {
            Display = ":" + Xvfb.StandardOutput.ReadLine();
            Server.Start();
            string config = TWKManagerTests.Exe + ".config";
            File.WriteAllText(config, Regex.Replace(File.ReadAllText(config), @"127\.0\.0\.1:\d+", "127.0.0.1:" + Server.Port));
        }

        public void Dispose()
        {
            Server.Stop();
            Xvfb.Kill();
        }
    }

    public class TWKManagerTests : IClassFixture<Machine>
    {
        public static readonly string Exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Welravik.Apps.TWKManager.exe");
        readonly Machine machine;
        readonly string plugins = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "Plugins")).FullName + "/";
        /// <summary>The names of the program's windows (form titles and control texts) when the clicked one showed.</summary>
        readonly List<string> shown = new List<string>();

        public TWKManagerTests(Machine machine)
        {
            this.machine = machine;
            File.WriteAllText(plugins + "TWK.exe", "app file");
            new XElement("AxisVMAppsSetup", new XElement("SetupVersion", new XElement("AxisVMVersion", 19), new XElement("Downloadlink", "download/"),
                new XElement("App", new XAttribute("Modul", "TWK"), new XElement("FileName", "TWK.exe"), new XElement("FullName", "TWK"),
                    new XElement("Version", 1), new XElement("Subversion", 0), new XElement("Release", 0), new XElement("Build", 0)))).Save(machine.Server.DataFile);
        }

        string X(string tool, string args)
        {
            var psi = new ProcessStartInfo(tool, args) { UseShellExecute = false, RedirectStandardOutput = true };
            psi.EnvironmentVariables["DISPLAY"] = machine.Display;
            var p = Process.Start(psi);
            string text = p.StandardOutput.ReadToEnd();
            p.WaitForExit();
            return text;
        }

        Dictionary<string, string> Windows() => Regex.Matches(X("xwininfo", "-root -tree"), "^\\s*(0x[0-9a-f]+) \"(.*)\":", RegexOptions.Multiline)
            .Cast<Match>().GroupBy(m => m.Groups[2].Value).ToDictionary(g => g.Key, g => g.First().Groups[1].Value);

        /// <summary>Runs the program; when a window named <paramref name="click"/> shows, notes the names and clicks it.</summary>
        int Run(string args, string click = null)
        {
            for (int attempt = 1; ; attempt++)
            {
                var psi = new ProcessStartInfo("mono", "\"" + Exe + "\" " + args) { UseShellExecute = false, RedirectStandardError = true };
                psi.EnvironmentVariables["DISPLAY"] = machine.Display;
                using (var p = Process.Start(psi))
                {
                    var errors = p.StandardError.ReadToEndAsync();
                    var time = Stopwatch.StartNew();
                    while (click != null && !p.HasExited && time.Elapsed.TotalSeconds < 30)
                    {
                        Thread.Sleep(500);
                        var windows = Windows();
                        if (!windows.ContainsKey(click)) continue;
                        shown.AddRange(windows.Keys);
                        X("xdotool", "mousemove --window " + windows[click] + " 5 5 click 1");
                        break;
                    }
                    // Mono may take some 45 s to end a program whose usage-log post is still under way (actions 2 and 3).
                    if (!p.WaitForExit(60000)) p.Kill();
                    // Under a heavy load the display now and then refuses the program's connection: it is started again.
                    if (attempt < 3 && p.HasExited && errors.Result.Contains("Could not open display")) continue;
                    Assert.True(p.HasExited && (click == null || shown.Contains(click)), "no " + click + " or no end");
                    return p.ExitCode;
                }
            }
        }

        [Fact]
        public void Action0_GivesTheCheckAtStartFlag()
        {
            Assert.Equal(1, Run("0 " + plugins));
            File.WriteAllText(plugins + "updater.ini", "<UpdaterStartInfo><checkatstartup>false</checkatstartup></UpdaterStartInfo>");
            Assert.Equal(0, Run("0 " + plugins));
        }

        [Fact]
        public void Action1_NewerTWKListed_OffersItAndGives1WhenChosen()
        {
            Assert.Equal(1, Run("1 0 9 0 19 " + plugins + " 1234", "Update herunterladen"));
            Assert.Contains("Es steht ein neues Update zur Verfügung:", shown);
            Assert.True(File.Exists(plugins + "updater.ini"));
        }

        [Fact]
        public void Action1_NothingNewer_Gives0WithoutADialog()
        {
            Assert.Equal(0, Run("1 1 0 0 19 " + plugins + " 1234"));
            Assert.False(File.Exists(plugins + "updater.ini"));
        }

        [Fact]
        public void Actions2And3_RefuseWithoutAKeyAndGive0()
        {
            string folder = Path.GetDirectoryName(plugins.TrimEnd('/'));
            File.WriteAllLines(Path.Combine(folder, "Lizenz.ikey"), new[] { "notakey TWK|x|8|AB1234" });
            Assert.Equal(0, Run("2 7 " + folder + " 1234"));
            Assert.Equal(0, Run("3 8 " + folder + " 1234"));
        }

        [Fact]
        public void Action4_ShowsTheTWKInfoUntilClicked()
        {
            Assert.Equal(0, Run("4 \"1.2.3 beta\" \"/x/Axis VM/TWK.exe\" first/second/", "Info"));
            Assert.Contains("TWK", shown);
            Assert.Contains("1.2.3 beta", shown);
        }

        [Fact]
        public void UnknownOrMissingAction_ShowsTheErrorBoxAndGivesMinus1()
        {
            Assert.Equal(-1 & 0xFF, Run("9 a b", "OK"));
            Assert.Contains("Welravik.Apps.TWKManager", shown);
            shown.Clear();
            Assert.Equal(-1 & 0xFF, Run("", "OK"));
            Assert.Contains("Welravik.Apps.TWKManager", shown);
        }
    }
}
