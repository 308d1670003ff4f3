// The quantity take-off (Massenauszug) run from the stand-in host's menu on building.json, as a user does it: the
// workbook that Excel's stand-in writes (one CSV file per sheet) is the result. Without a licence the plug-in runs
// as the demo version, which writes details up to row 15 only.
using System;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using AxisVMHost;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace DRAVOLIO.Tests
{
    /// <summary>
    /// Each test gets a fresh instance with its own host on building.json. The assembly attribute
    /// runs the tests one at a time because they share the current directory's "Book1 - *.csv"
    /// files and the application-wide list of open forms.
    /// </summary>
    public class TakeOffTests : IDisposable
    {
        /// <summary>
        /// The host is built per instance, and Dispose releases it after each test.
        /// </summary>
        readonly MainForm host = new MainForm(Program.Start());

        public TakeOffTests()
        {
            // The expected rows hold invariant-culture numbers ("9.00", "13,500.0"). Pinning the
            // culture keeps them from depending on the machine's settings.
            CultureInfo.CurrentCulture = CultureInfo.InvariantCulture;
            host.Open(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "building.json"));
            // Old sheets are deleted so that Sheet reads only what this run wrote. A sheet the run
            // did not write then makes File.ReadAllLines throw instead of matching stale output.
            foreach (var f in Directory.GetFiles(Environment.CurrentDirectory, "Book1 - *.csv")) File.Delete(f);
        }
        public void Dispose() => host.Dispose();

        /// <summary>
        /// Find searches nested controls too. Single throws when no control or several controls
        /// have the name, so a renamed control fails the test at once.
        /// </summary>
        static T C<T>(Form f, string name) where T : Control => (T)f.Controls.Find(name, true).Single();
        /// <summary>
        /// Run fills this from the demo notice so that a test can check the notice's language
        /// afterwards.
        /// </summary>
        string demoText;

        // Clicks the plug-in in the host's menu; once the form is up and the demo notice closed, the user does `act`
        // (on a posted call, so that dialogs it opens get the timer's ticks) and closes the form. Message boxes (the
        // licence check's) are answered with OK; `dialog` acts in the details dialog.
        void Run(Action<Form> act, Action<Form> dialog = null)
        {
            // A Windows Forms timer ticks on the UI thread. Its ticks therefore arrive while
            // host.Run is inside the plug-in's modal loops.
            var user = new Timer { Interval = 100 };
            bool demoSeen = false, acted = false;
            user.Tick += (s, e) =>
            {
                // The checks go from the innermost window outwards: message box, demo notice,
                // details dialog, then the main form. Each tick handles only the first one it
                // finds.
                var open = System.Windows.Forms.Application.OpenForms.Cast<Form>().ToList();
                var box = open.FirstOrDefault(f => f.GetType().Name == "MessageBoxForm");
                if (box != null) { box.DialogResult = DialogResult.OK; return; }
                var demo = open.FirstOrDefault(f => f.Name == "fakemsgbox");
                if (demo != null) { demoSeen = true; demoText = C<RichTextBox>(demo, "RichTextBox1").Text; demo.Close(); return; }
                var other = open.FirstOrDefault(f => f.GetType().Name == "Partstreeview" && f.Visible);
                if (other != null) { dialog(other); return; }
                var form = open.FirstOrDefault(f => f.Name == "frmMain");
                // Acting waits until the demo notice has been seen and closed, and `acted` keeps
                // `act` from running on later ticks.
                if (form == null || !demoSeen || acted) return;
                acted = true;
                // If `act` already hid the form (Cancel does), the Visible check skips a second
                // Close.
                form.BeginInvoke((Action)(() => { act(form); if (form.Visible) form.Close(); }));
            };
            user.Start();
            // 0 is the loader's result for a normal run. The finally block stops the timer so that
            // it cannot tick into the next test.
            try { Assert.Equal(0, host.Run(host.PluginsMenu.DropDownItems.Cast<ToolStripItem>().Single(i => i.Text == "Massenauszug"))); }
            finally { user.Stop(); }
            // This fails a run in which the plug-in's form never came up, which the result alone
            // would not show.
            Assert.True(acted);
        }

        static string[] Sheet(string name) => File.ReadAllLines(Path.Combine(Environment.CurrentDirectory, "Book1 - " + name + ".csv"));

        [Fact]
        public void WritesTheTakeOffOfAllDetailsIntoTheWorkbook()
        {
            Run(f => C<Button>(f, "btnStart").PerformClick());
            // Weights of 1,000 and more are quoted, because the thousands comma would otherwise
            // split the CSV field. All twelve lines fit within the demo's row limit.
            Assert.Equal(new[] {
                "Breakdown by details,,,,,,,,",
                ",,,,,,,,",
                "Details,,Number of elements,Total length,Surface,Openings,Reveals,Volume,Weight",
                "Ground floor,,,,,,,,",
                "Walls,,2,,,,,,",
                ",Walls | D = 200 mm | C30/37,2,9.00,27.00,-,-,5.400,\"13,500.0\"",
                "Slab,,2,,,,,,",
                ",Slabs | D = 250 mm | C30/37,1,-,20.00,1.00,4.00,5.000,\"12,500.0\"",
                ",Beams | HEA 200 | S235,1,4.00,3.12,-,-,0.022,168.9",
                "Foundation,,2,,,,,,",
                ",Ground slabs | D = 300 mm | C30/37,1,-,20.00,,,6.000,\"15,000.0\"",
                ",Columns | R 30x30 | C30/37,1,3.00,3.60,-,-,0.270,675.0" }, Sheet("Details"));
            // The summary sheet repeats each group of the Details sheet with its element count.
            Assert.Equal(new[] { "Quantity take-off,", "Walls,", "Number of elements,2", "Slab,", "Number of elements,2", "Foundation,", "Number of elements,2" }, Sheet("Sheet1"));
        }

        [Fact]
        public void TakesOffOnlyTheChosenDetails()
        {
            Run(f =>
            {
                // With "choose details" selected, Start stays disabled until a selection has been
                // made in the details dialog that btnAuswahlen opens.
                C<RadioButton>(f, "rbDetail_wahlen").Checked = true;
                Assert.False(C<Button>(f, "btnStart").Enabled);
                C<Button>(f, "btnAuswahlen").PerformClick();
                Assert.True(C<Button>(f, "btnStart").Enabled);
                C<Button>(f, "btnStart").PerformClick();
            }, d =>
            {
                var tree = d.Controls.OfType<TreeView>().Single();
                Assert.Equal(new[] { "Details" }, tree.Nodes.Cast<TreeNode>().Select(n => n.Text));
                Assert.Equal(new[] { "Ground floor", "Foundation" }, tree.Nodes[0].Nodes.Cast<TreeNode>().Select(n => n.Text));
                Assert.Equal(new[] { "Walls", "Slab" }, tree.Nodes[0].Nodes[0].Nodes.Cast<TreeNode>().Select(n => n.Text));
                // Only the second group, Foundation, is ticked. The sheet below then keeps the
                // three header lines and just that group.
                tree.Nodes[0].Nodes[1].Checked = true;
                d.Controls.OfType<Button>().Single().PerformClick();
            });
            Assert.Equal(new[] { "Foundation,,2,,,,,,", ",Ground slabs | D = 300 mm | C30/37,1,-,20.00,,,6.000,\"15,000.0\"", ",Columns | R 30x30 | C30/37,1,3.00,3.60,-,-,0.270,675.0" },
                Sheet("Details").Skip(3));
        }

        [Fact]
        public void SpeaksTheHostsLanguageOrTheChosenOneAlsoInTheWorkbookShowsTheInfoAndCancels()
        {
            // The language is set before the plug-in starts. The form therefore preselects FR, and
            // the demo notice comes up in French.
            host.App.Model.Data.ProgramLanguage = AxisVM.ELanguage.lngFrench;
            Run(f =>
            {
                Assert.Equal("FR", C<ComboBox>(f, "cbSprache").SelectedItem);
                Assert.Equal("Épaisseur", C<Label>(f, "Label5").Text);
                // Choosing IT relabels the form at once, and the workbook below follows this
                // choice rather than the host's language.
                C<ComboBox>(f, "cbSprache").SelectedItem = "IT";
                Assert.Equal("Spessore", C<Label>(f, "Label5").Text);
                C<Button>(f, "btnStart").PerformClick();
                C<Button>(f, "btnInfo").PerformClick();
                var open = System.Windows.Forms.Application.OpenForms.Cast<Form>();
                Assert.Equal("Massenauszug", C<Label>(open.Single(x => x.Name == "AppInfoForm"), "lblAppName").Text);
                Assert.True(C<Label>(open.Single(x => x.Name == "AppInfoForm"), "lblDemo").Visible);
                // The test closes frmBackground itself before pressing Cancel.
                open.Single(x => x.Name == "frmBackground").Close();
                C<Button>(f, "btnCancel").PerformClick();
                Assert.False(f.Visible);
            });
            // The notice came before the switch to IT, so it is still in the host's French.
            Assert.StartsWith("Version de démonstration :", demoText);
            var details = Sheet("Dettagli");
            Assert.Equal("Dettagli,,Numero di elementi,Lunghezza totale,Superficie,Aperture,Sguanci,Volume,Peso", details[2]);
            // Labels are Italian, but the numbers keep the invariant format.
            Assert.Equal(",Pareti | D = 200 mm | C30/37,2,9.00,27.00,-,-,5.400,\"13,500.0\"", details[5]);
        }

        [Fact]
        public void ConvertsQuantitiesIntoTheChosenUnitsAndDecimals()
        {
            Run(f =>
            {
                // Traced on the first wall: thickness 200 mm becomes 20.0 cm with 1 decimal.
                // Length 9.00 m becomes 9,000 mm with 0 decimals.
                C<ComboBox>(f, "ComboBoxMD").SelectedItem = "cm"; C<TextBox>(f, "TextBoxMD").Text = "1";
                C<ComboBox>(f, "ComboBoxM").SelectedItem = "mm"; C<TextBox>(f, "TextBoxM").Text = "0";
                // Surface 27.00 m² becomes 27 × 10.7639 = 290.63 ft², keeping two decimals. Volume
                // 5.400 m³ becomes 5,400 dm³, and weight 13,500.0 kg becomes 13.50 t.
                C<ComboBox>(f, "ComboBoxM2").SelectedItem = "feet2";
                C<ComboBox>(f, "ComboBoxM3").SelectedItem = "dm3"; C<TextBox>(f, "TextBoxM3").Text = "0";
                C<ComboBox>(f, "ComboBoxKg").SelectedItem = "t"; C<TextBox>(f, "TextBoxKg").Text = "2";
                C<Button>(f, "btnStart").PerformClick();
            });
            Assert.Equal(",Walls | D = 20.0 cm | C30/37,2,\"9,000\",290.63,-,-,\"5,400\",13.50", Sheet("Details")[5]);
        }

        [Fact]
        public void TheDemoVersionStopsADetailAtRow16()
        {
            // The extra part adds a fourth group after Foundation, which pushes the details past
            // the demo's row limit.
            host.App.Model.Data.CustomParts.Add(new CustomPartData { Name = "Everything", Domains = new[] { 1, 2, 3, 4 }, Lines = new[] { 8, 16 } });
            Run(f => C<Button>(f, "btnStart").PerformClick());
            var details = Sheet("Details");
            // After the first twelve lines only three remain: the new group, its first detail, and
            // the DEMOVERSION line in place of the rest.
            Assert.Equal(new[] { "Everything,,2,,,,,,", ",Walls | D = 200 mm | C30/37,2,9.00,27.00,-,-,5.400,\"13,500.0\"", "DEMOVERSION,,,,,,,," },
                details.Skip(12));
        }
    }
}
