// Stand-in for AxisVM's main window: shows the model plainly (a list per element type, the results as text), opens
// and saves it, and offers the plug-ins that the project's loaders find in the Plugins folder beside the program:
// 013 (v2/v2_3 plug-ins), 018 (v1 plug-ins) and 017 (add-ons: menu items and toolbar buttons).
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.ExceptionServices;
using System.Threading;
using System.Windows.Forms;
using AxisVMDotNetAddonPluginServer_v1_0_FW4;
using AxisVMDotNetPluginServer;
using AxisVMDotNetPluginServer_v2;
using Application = AxisVMHost.StandIns.Application;

namespace AxisVMHost
{
    public class MainForm : Form
    {
        public readonly Application App;
        public readonly string PluginsFolder;
        public readonly ToolStripMenuItem PluginsMenu = new ToolStripMenuItem("&Plug-ins");
        public readonly ToolStrip Addons = new ToolStrip();
        public readonly TabControl Tabs = new TabControl { Dock = DockStyle.Fill };
        readonly AxisVMDotNetPluginServerClass_v2 v2 = new AxisVMDotNetPluginServerClass_v2();
        readonly AxisVMDotNetPluginServerClass v1 = new AxisVMDotNetPluginServerClass();
        readonly AxisVMDotNetAddonPluginServerClass_v1_0_FW4 addons = new AxisVMDotNetAddonPluginServerClass_v1_0_FW4();

        bool running;
        Exception failure;
        // Mono's thread state of its message loops, and its call that enables a window for input (both internal).
        static readonly Type Mwf = typeof(System.Windows.Forms.Application).GetNestedType("MWFThread", BindingFlags.NonPublic);
        static readonly PropertyInfo LoopContext = Mwf.GetProperty("Context");
        static object MwfThread => Mwf.GetProperty("Current").GetValue(null);
        static readonly MethodInfo EnableWindow = typeof(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("EnableWindow", BindingFlags.Static | BindingFlags.NonPublic);

        /// <summary>What a menu item or button runs through its loader, and how the loader asks whether it is enabled and visible.</summary>
        class Plugin { public string File; public Func<string, int> Enabled, Visible, Run; }

        public MainForm(Application app)
        {
            App = app;
            app.Form = this;
            PluginsFolder = Path.Combine(Path.GetDirectoryName(app.FullExePath), "Plugins");
            Width = 800; Height = 600;
            var file = new ToolStripMenuItem("&File");
            file.DropDownItems.Add("&Open...", null, (s, e) => Open(""));
            file.DropDownItems.Add("&Save", null, (s, e) => Save(App.Model.FileName));
            file.DropDownItems.Add("Save &as...", null, (s, e) => Save(""));
            file.DropDownItems.Add("E&xit", null, (s, e) => Close());
            PluginsMenu.DropDownOpening += (s, e) => AskStates(PluginsMenu.DropDownItems.Cast<ToolStripItem>());
            var menu = new MenuStrip();
            menu.Items.AddRange(new ToolStripItem[] { file, PluginsMenu });
            Controls.Add(Tabs);
            Controls.Add(Addons);
            Controls.Add(menu);
            MainMenuStrip = menu;
            FindPlugins();
            ShowModel();
            System.Windows.Forms.Application.ThreadException += Failed;
            Disposed += (s, e) => System.Windows.Forms.Application.ThreadException -= Failed;
            FormClosed += (s, e) => { foreach (var f in AddonFiles()) { addons.Plugin_Deinit(f, App); addons.Addon_Deinit(f, App); } };
        }

        IEnumerable<string> AddonFiles() => Enumerable.Range(0, Math.Max(addons.Count(), 0)).Select(addons.GetAddonPluginFileName);

        void FindPlugins()
        {
            int handle = (int)Handle;
            for (int i = 0, n = v2.FindPlugins(PluginsFolder, "*.dll"); i < n; i++)
                Add(v2.GetPluginMenuItemText(i), new Plugin { File = v2.GetPluginFileName(i), Enabled = f => v2.IsMenuItemEnabled(f, App),
                    Visible = f => v2.IsMenuItemVisible(f, App), Run = f => v2.MenuItemClick_v2(f, App) });
            v2.SetAxisVMMainFormHandle(handle);
            v2.SetAxisVMApplicationHandle(handle);
            for (int i = 0, n = v1.FindPlugins(PluginsFolder, "*.dll"); i < n; i++)
                Add(v1.GetPluginMenuItemText(i), new Plugin { File = v1.GetPluginFileName(i), Run = v1.MenuItemClick });
            v1.SetAxisVMMainFormHandle(handle);
            addons.FindAddonPlugins(PluginsFolder, "*.dll", 1);
            addons.SetAxisVMMainFormHandle(handle);
            addons.SetAxisVMApplicationHandle(handle);
            foreach (var f in AddonFiles())
            {
                addons.Plugin_Init(f, App);
                addons.Addon_Init(f, App);
                if (!string.IsNullOrEmpty(addons.Plugin_GetMenuItemText(f)))
                    Add(addons.Plugin_GetMenuItemText(f), new Plugin { File = f, Enabled = x => addons.Plugin_IsMenuItemEnabled(x, App),
                        Visible = x => addons.Plugin_IsMenuItemVisible(x, App), Run = x => addons.Plugin_Execute(x, App) });
                if (string.IsNullOrEmpty(addons.Addon_GetHintText(f))) continue;
                var button = new ToolStripButton(addons.Addon_GetHintText(f)) { ToolTipText = addons.Addon_GetHintText(f) };
                var icon = addons.Addon_GetIconBitmapB64(f);
                try { if (icon != null) button.Image = Image.FromStream(new MemoryStream(Convert.FromBase64String(icon))); }
                catch (ArgumentException) { }
                button.Tag = new Plugin { File = f, Enabled = x => addons.Addon_IsItemEnabled(x, App), Visible = x => addons.Addon_IsItemVisible(x, App),
                    Run = x => addons.Addon_Execute(x, App) };
                button.Click += (s, e) => Run((ToolStripItem)s);
                Addons.Items.Add(button);
            }
            AskStates(Addons.Items.Cast<ToolStripItem>());
        }

        void Add(string text, Plugin plugin)
        {
            var item = new ToolStripMenuItem(text) { Tag = plugin };
            item.Click += (s, e) => Run((ToolStripItem)s);
            PluginsMenu.DropDownItems.Add(item);
        }

        /// <summary>Asks each plug-in through its loader whether its item is enabled and visible, as AxisVM does before showing it.</summary>
        void AskStates(IEnumerable<ToolStripItem> items)
        {
            foreach (var item in items)
            {
                var p = (Plugin)item.Tag;
                if (p.Enabled != null) item.Enabled = p.Enabled(p.File) > 0;
                if (p.Visible != null) item.Available = p.Visible(p.File) > 0;
            }
        }

        /// <summary>Runs a plug-in's menu item or button through its loader with the application object; returns the loader's result.
        /// A plug-in whose window fails in an event handler ends there (the loader returns -1); its windows go and the error is shown.</summary>
        public int Run(ToolStripItem item)
        {
            var p = (Plugin)item.Tag;
            var open = System.Windows.Forms.Application.OpenForms.Cast<Form>().ToList();
            var enabled = open.Where(f => f.Enabled).ToList();
            var context = LoopContext.GetValue(MwfThread);
            (running, failure) = (true, null);
            HoldSettings();
            int result = p.Run(p.File);
            running = false;
            // A modal loop that an exception left skips its end: the thread keeps the dialog's loop context (closing the
            // dialog would then end the host's own loop), the dialog stays and the other windows stay disabled.
            var cut = System.Windows.Forms.Application.OpenForms.Cast<Form>().Where(f => f.Modal && !open.Contains(f)).ToList();
            if (failure != null || cut.Count > 0)
            {
                LoopContext.SetValue(MwfThread, context);
                cut.ForEach(f => f.Dispose());
            }
            // Mono enables the windows that a ShowDialog disabled again when it raises the dialog's FormClosed, which it does not
            // for a dialog that ends hidden (Hide, no DialogResult): those stay disabled too.
            foreach (var f in enabled.Where(f => !f.IsDisposed && !f.Enabled)) { f.Enabled = true; EnableWindow.Invoke(null, new object[] { f.Handle, true }); }
            if (failure != null) ShowFailure(item.Text.Trim(), failure);
            ShowModel();
            AskStates(Addons.Items.Cast<ToolStripItem>());
            return result;
        }

        /// <summary>Mono's settings store writes each user setting that was neither read nor set in this process (or that holds
        /// its default) as an empty value when a plug-in saves its settings, and reads it back as "". So that a Save writes
        /// what each setting holds, as it does in AxisVM, every setting of the loaded settings classes is set to its value.</summary>
        static void HoldSettings()
        {
            foreach (var t in AppDomain.CurrentDomain.GetAssemblies().Where(a => !a.IsDynamic && !a.GlobalAssemblyCache).SelectMany(a => a.GetTypes()))
                if (typeof(ApplicationSettingsBase).IsAssignableFrom(t) && t.GetProperty("Default", BindingFlags.Static | BindingFlags.Public)?.GetValue(null) is ApplicationSettingsBase s)
                    foreach (SettingsProperty setting in s.Properties) s[setting.Name] = s[setting.Name];
        }

        /// <summary>An exception that an event handler left (Mono raises ThreadException for it; unhandled, Mono prints it and
        /// closes every window): during a plug-in's run it ends the run, as it ends the plug-in's call; else it is shown.</summary>
        void Failed(object sender, ThreadExceptionEventArgs e)
        {
            if (!running) { BeginInvoke((Action)(() => ShowFailure(Text, e.Exception))); return; }
            failure = e.Exception;
            ExceptionDispatchInfo.Capture(e.Exception).Throw();
        }

        void ShowFailure(string caption, Exception e)
        {
            Console.Error.WriteLine(e);
            MessageBox.Show(this, e.GetType().Name + ": " + e.Message, caption, MessageBoxButtons.OK, MessageBoxIcon.Error);
        }

        internal void OnUi(Action action)
        {
            if (InvokeRequired) Invoke(action); else action();
        }

        /// <summary>Shows the model's elements, one list per type, and its results.</summary>
        public void ShowModel() => OnUi(() =>
        {
            var data = App.Model.Data;
            int tab = Tabs.SelectedIndex;
            Text = "AxisVM stand-in host - " + (App.Model.FileName == "" ? "(new model)" : Path.GetFileName(App.Model.FileName));
            Tabs.TabPages.Clear();
            foreach (var (name, items) in data.Lists().Concat(data.Views()))
            {
                var list = new ListBox { Dock = DockStyle.Fill, IntegralHeight = false };
                list.Items.AddRange(items.Select((x, i) => (object)$"{i + 1}: {x}").ToArray());
                Tabs.TabPages.Add(new TabPage($"{name} ({items.Count})") { Controls = { list } });
            }
            var results = new TextBox { Dock = DockStyle.Fill, Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both, Text = data.Results?.ToString() };
            Tabs.TabPages.Add(new TabPage("Results") { Controls = { results } });
            if (tab >= 0 && tab < Tabs.TabCount) Tabs.SelectedIndex = tab;
        });

        /// <summary>Opens a model file (asks for one when none is given) and shows it.</summary>
        public void Open(string file)
        {
            if (file == "")
                using (var d = new OpenFileDialog { Filter = "Model (*.json)|*.json|All files|*.*" })
                {
                    if (d.ShowDialog(this) != DialogResult.OK) return;
                    file = d.FileName;
                }
            if (App.Model.LoadFromFile(file) == AxisVM.ELongBoolean.lbFalse) MessageBox.Show(this, "Cannot read " + file, Text);
        }

        /// <summary>Writes the model with its results to the file (asks for one when none is given).</summary>
        public void Save(string file)
        {
            if (file == "")
                using (var d = new SaveFileDialog { Filter = "Model (*.json)|*.json|All files|*.*" })
                {
                    if (d.ShowDialog(this) != DialogResult.OK) return;
                    file = d.FileName;
                }
            if (App.Model.SaveToFile(file, AxisVM.ELongBoolean.lbTrue) == AxisVM.ELongBoolean.lbFalse) MessageBox.Show(this, "Cannot write " + file, Text);
            ShowModel();
        }
    }
}
