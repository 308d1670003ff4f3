// Tests of the AxisVM stand-in host: each of its jobs through the host's own window, loaders and stand-ins, with
// the plug-ins of TestPlugin/ (one per loader) that report through the domain's data.
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using AxisVMHost;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace AxisVMHost.Tests
{
    public class HostTests : IDisposable
    {
        readonly MainForm host = new MainForm(Program.Start());
        readonly string example = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "example.json");

        // The plug-ins' settings store (Mono keeps it under XDG_DATA_HOME) as on a machine where they never ran.
        static HostTests() => Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()));
        public HostTests() => host.Open(example);
        public void Dispose() => host.Dispose();

        static object Seen(string key) => AppDomain.CurrentDomain.GetData(key);

        ToolStripItem Item(string text) => host.PluginsMenu.DropDownItems.Cast<ToolStripItem>().Single(i => i.Text == text);

        string[] Shown(string tab) => ((ListBox)host.Tabs.TabPages.Cast<TabPage>().Single(p => p.Text.StartsWith(tab)).Controls[0]).Items.Cast<string>().ToArray();

        int RunV23(string action)
        {
            AppDomain.CurrentDomain.SetData("action", action);
            return host.Run(Item("Test plug-in v2_3"));
        }

        [Fact]
        public void OpensAModelFileAndShowsItsElements()
        {
            Assert.Equal(example, host.App.Model.FileName);
            Assert.Equal(new[] { "Nodes (4)", "Lines (4)", "Domains (1)", "Load cases (2)", "Loads (2)", "Materials (2)", "Cross sections (1)", "Nodal supports (2)", "Results" },
                host.Tabs.TabPages.Cast<TabPage>().Select(p => p.Text));
            Assert.Equal("3: N3 (6, 4, 3)", Shown("Nodes")[2]);
            Assert.Equal("1: B1 node 1 - node 2", Shown("Lines")[0]);
            Assert.Equal("2: S2 at node 2", Shown("Nodal supports")[1]);
            Assert.Contains("NodalDisplacements", host.Tabs.TabPages[8].Controls[0].Text);
        }

        [Fact]
        public void ListsThePluginsThatTheThreeLoadersFind()
        {
            Assert.Equal(new[] { "Test plug-in v2_3", "Test plug-in v1", "Test add-on" }, host.PluginsMenu.DropDownItems.Cast<ToolStripItem>().Select(i => i.Text));
            Assert.Equal("Test button", host.Addons.Items[0].Text);
        }

        [Fact]
        public void RunsAPluginFromTheMenuWithTheApplicationObjectAndShowsTheChangedModel()
        {
            Assert.Equal(0, RunV23("read"));
            Assert.Equal(4, Seen("nodes"));
            Assert.Equal(19, Seen("version"));
            Assert.Equal("1-2", Seen("line 1"));
            Assert.Equal("2: B2 node 2 - node 3   [selected]", Shown("Lines")[1]);

            Assert.Equal(0, host.Run(Item("Test plug-in v1")));
            Assert.Equal((int)host.Handle, Seen("v1"));
            Assert.Equal(0, host.Run(Item("Test add-on")));
            Assert.Equal(0, host.Run(host.Addons.Items[0]));
            Assert.Equal(new object[] { 4, 4 }, new[] { Seen("add-on menu"), Seen("add-on button") });
        }

        [Fact]
        public void ModalSelectionSetsTheModelsSelectionToTheTickedElements()
        {
            host.App.Model.Data.Nodes[0].Selected = host.App.Model.Data.NodalSupports[0].Selected = true;
            var user = new Timer { Interval = 100 };
            user.Tick += (s, e) =>
            {
                var dialog = System.Windows.Forms.Application.OpenForms.OfType<SelectionDialog>().FirstOrDefault();
                if (dialog == null) return;
                user.Stop();
                Assert.Equal(4, dialog.List.Items.Count);
                Assert.Empty(dialog.List.CheckedIndices.Cast<int>());
                dialog.List.SetItemChecked(1, true);
                dialog.List.SetItemChecked(3, true);
                dialog.Ok.PerformClick();
            };
            user.Start();

            RunV23("select");

            Assert.Equal(new[] { false, true, false, true }, host.App.Model.Data.Nodes.Select(n => n.Selected));
            Assert.False(host.App.Model.Data.NodalSupports[0].Selected);
            var ids = (Array)Seen("selected");
            Assert.Equal(1, ids.GetLowerBound(0));
            Assert.Equal(new object[] { 2, 4 }, Enumerable.Range(1, ids.Length).Select(i => ids.GetValue(i)));
            Assert.EndsWith("[selected]", Shown("Nodes")[3]);
        }

        [Fact]
        public void NewOfAnAxisVMClassInProjectCodeGivesAStandInObject()
        {
            RunV23("new");

            Assert.Equal(2, Seen("lines3d"));
            Assert.Equal(1, Seen("other lines3d"));
            Assert.Equal(example, Seen("new application"));
        }

        [Fact]
        public void APluginsSettingsSaveKeepsTheSettingsThatItHasNotReadYet()
        {
            Assert.Equal(0, RunV23("settings"));
            Assert.Equal("True", Seen("hints"));
        }

        // A mouse click on the control as the X server gives it: posted, so that the open dialog's message loop dispatches it.
        static void Click(Control c)
        {
            var swf = typeof(Form).Assembly;
            var msg = swf.GetType("System.Windows.Forms.Msg");
            var post = swf.GetType("System.Windows.Forms.XplatUI").GetMethod("PostMessage", BindingFlags.Static | BindingFlags.NonPublic, null,
                new[] { typeof(IntPtr), msg, typeof(IntPtr), typeof(IntPtr) }, null);
            foreach (var (m, buttons) in new[] { (0x201, 1), (0x202, 0) }) // WM_LBUTTONDOWN, WM_LBUTTONUP at (5, 5)
                post.Invoke(null, new object[] { c.Handle, Enum.ToObject(msg, m), (IntPtr)buttons, (IntPtr)0x50005 });
        }

        [Fact]
        public void APluginWhoseWindowFailsInAnEventHandlerEndsWithMinusOneAndTheHostShowsItAndStaysUsable()
        {
            host.Show();
            string shown = null;
            var user = new Timer { Interval = 100 };
            user.Tick += (s, e) =>
            {
                var forms = System.Windows.Forms.Application.OpenForms.Cast<Form>().ToList();
                if (forms.FirstOrDefault(f => f.GetType().Name == "MessageBoxForm") is Form box)
                {
                    user.Stop();
                    shown = (string)box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box);
                    box.DialogResult = DialogResult.OK;
                }
                else if (forms.FirstOrDefault(f => f.Name == "Failing" && f.Tag == null) is Form failing)
                {
                    failing.Tag = "clicked";
                    Click(failing.Controls.Find("Fail", true)[0]);
                }
            };
            user.Start();

            Assert.Equal(-1, RunV23("fail"));

            Assert.Equal("InvalidOperationException: Button failed", shown);
            Assert.True(host.Visible && host.Enabled);
            Assert.Equal(new Form[] { host }, System.Windows.Forms.Application.OpenForms.Cast<Form>());
            Assert.Equal(0, RunV23("read"));
        }

        [Fact]
        public void APluginWhoseModalDialogEndsHiddenLeavesTheHostUsable()
        {
            host.Show();
            var user = new Timer { Interval = 100 };
            user.Tick += (s, e) =>
            {
                if (System.Windows.Forms.Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Name == "Hiding" && f.Visible) is Form hiding)
                {
                    user.Stop();
                    Click(hiding.Controls.Find("Hide", true)[0]);
                }
            };
            user.Start();

            Assert.Equal(0, RunV23("hide"));

            Assert.True(host.Enabled);
        }

        [Fact]
        public void SavesTheModel()
        {
            var file = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() + ".json");
            host.App.Model.Data.Domains[0].Selected = true;

            host.Save(file);

            var saved = ModelData.Load(file);
            Assert.Equal(file, host.App.Model.FileName);
            Assert.True(saved.Domains[0].Selected);
            Assert.Equal(0.2, (double)saved.Domains[0].Extra["Thickness"]);
            Assert.Equal(host.App.Model.Data.ToJson(), saved.ToJson());
            File.Delete(file);
        }
    }
}
