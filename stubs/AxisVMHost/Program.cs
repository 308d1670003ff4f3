// Stand-in for AxisVM itself (the host program of the plug-ins): starts with a model (--model FILE), or runs a
// program of the project that starts AxisVM itself (--run PROGRAM.exe [args]) by its own entry point.
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using Application = AxisVMHost.StandIns.Application;

namespace AxisVMHost
{
    public static class Program
    {
        static global::UpdateServer.UpdateServer updateServer;
        /// <summary>The program file (its original place, also where a test runner runs a shadow copy).</summary>
        public static string ExePath => new Uri(typeof(Program).Assembly.CodeBase).LocalPath;

        [STAThread]
        public static void Main(string[] args)
        {
            string model = null, run = null;
            string[] runArgs = new string[0];
            var started = Directory.GetCurrentDirectory();
            for (int i = 0; i < args.Length; i++)
                if (args[i] == "--model" && i + 1 < args.Length) model = Path.GetFullPath(args[++i]);
                else if (args[i] == "--run" && i + 1 < args.Length) { run = Path.GetFullPath(args[i + 1]); runArgs = args.Skip(i + 2).ToArray(); break; }
            var app = Start();
            System.Windows.Forms.Application.EnableVisualStyles();
            var form = new MainForm(app);
            if (model != null) form.Open(model);
            int code = 0;
            if (run != null)
            {
                var main = Assembly.LoadFrom(run).EntryPoint;
                // The program runs in the directory it was started from, so that its relative file arguments are found.
                Directory.SetCurrentDirectory(started);
                code = main.Invoke(null, main.GetParameters().Length == 0 ? null : new object[] { runArgs }) is int c ? c : 0;
                Directory.SetCurrentDirectory(Path.GetDirectoryName(ExePath));
                // A program that made AxisVM visible and let it go leaves it open (as AxisVM stays open after such a program).
                if (form.Visible) System.Windows.Forms.Application.Run(form);
            }
            else System.Windows.Forms.Application.Run(form);
            // Ends the process also where a plug-in or the run program left threads or forms open.
            Environment.Exit(code);
        }

        /// <summary>What AxisVM's start does before any plug-in runs: the loaders look for their finder in the current
        /// directory; `New` of an AxisVM class reaches the stand-in; 010's update check and usage log go to a local server.</summary>
        public static Application Start()
        {
            var dir = Path.GetDirectoryName(ExePath);
            Directory.SetCurrentDirectory(dir);
            var app = Application.Create();
            Activation.Register(app);
            if (updateServer == null)
            {
                updateServer = new global::UpdateServer.UpdateServer(Path.Combine(dir, "SetupInfo.xml"));
                updateServer.Start();
                var settings = Welravik.Apps.Core.My.MySettings.Default;
                settings.SetupInfoUrl = updateServer.SetupInfoUrl;
                settings.AppUseLogsUrl = updateServer.AppUseLogsUrl;
                settings.DownloadUrl = updateServer.DownloadUrl;
            }
            return app;
        }
    }
}
