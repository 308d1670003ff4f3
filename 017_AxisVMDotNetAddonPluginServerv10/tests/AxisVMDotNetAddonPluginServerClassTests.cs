// Tests of the add-on loader v1.0 (017) on add-on files that are copies of this test assembly.
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using AxisVMDotNetAddonPluginInterface_v1_0;
using AxisVMDotNetAddonPluginServer_v1_0_FW4;
using Xunit;

namespace AxisVMDotNetAddonPluginServerv10.Tests
{
    // The add-on; it is loaded from bytes, so it reports through the domain's data.
    public class TestAddon : IAxisVMDotNetAddonPluginInterface_v1_0
    {
        /// <summary>
        /// Reads from domain data, which is shared between this assembly and its copies loaded from
        /// bytes; the static fields of those copies would be separate.
        /// </summary>
        public static object Seen(string key) => AppDomain.CurrentDomain.GetData(key);
        static void Note(string key, object value) => AppDomain.CurrentDomain.SetData(key, value);
        /// <summary>
        /// Throws when the domain key "throw" is set and otherwise returns value. Only the two
        /// Execute members go through it, so those are the calls checked for turning a throwing
        /// add-on into -1.
        /// </summary>
        static int Answer(int value) => AppDomain.CurrentDomain.GetData("throw") != null ? throw new InvalidOperationException() : value;

        public int Version => 3;
        public int SubVersion => 7;
        /// <summary>
        /// Counts per handle value: the key "main 101" reaches 2 once the server has set 101 on
        /// both A.dll and B.dll.
        /// </summary>
        public int AxisVMMainFormHandle { get => 0; set => Note("main " + value, (int)(Seen("main " + value) ?? 0) + 1); }
        public int AxisVMApplicationHandle { get => 0; set => Note("app " + value, (int)(Seen("app " + value) ?? 0) + 1); }

        public string Plugin_MenuItemText => "Add-on menu";
        public string Plugin_GetTranslatedMenuItemText(int PrgLang) => "menu " + PrgLang;
        /// <summary>
        /// The distinct non-zero answers (11, 12, 14, 21, 22, 24) show which member the server
        /// reached and that it forwarded a non-null application; a null application would give 0.
        /// </summary>
        public int Plugin_IsMenuItemEnabled(object iAxisVMApp) => iAxisVMApp != null ? 11 : 0;
        public int Plugin_IsMenuItemVisible(object iAxisVMApp) => iAxisVMApp != null ? 12 : 0;
        public int Plugin_IsModalWindow => 1;
        public void Plugin_Init(object iAxisVMApp) => Note("Plugin_Init", iAxisVMApp);
        public void Plugin_Deinit(object iAxisVMApp) => Note("Plugin_Deinit", iAxisVMApp);
        public int Plugin_Execute(object iAxisVMApp) => Answer(iAxisVMApp != null ? 14 : 0);

        public string Addon_HintText => "Add-on hint";
        public string Addon_GetTranslatedHintText(int PrgLang) => "hint " + PrgLang;
        public int Addon_IsItemEnabled(object iAxisVMApp) => iAxisVMApp != null ? 21 : 0;
        public int Addon_IsItemVisible(object iAxisVMApp) => iAxisVMApp != null ? 22 : 0;
        public int Addon_IsModalWindow => 2;
        public byte[] Addon_IconBitmap => new byte[] { 1, 2, 3 };
        public int Addon_IconBitmapTransparentColor => 0xFF00FF;
        public int Addon_ButtonPlaceFormId => 31;
        public int Addon_ButtonPlaceToolbarId => 32;
        /// <summary>
        /// Records the handle so the test can see that Addon_SetFormHandle reached the add-on.
        /// </summary>
        public int Addon_FormHandle { get => 0; set => Note("Addon_FormHandle", value); }
        public void Addon_Init(object iAxisVMApp) => Note("Addon_Init", iAxisVMApp);
        public void Addon_Deinit(object iAxisVMApp) => Note("Addon_Deinit", iAxisVMApp);
        public int Addon_Execute(object iAxisVMApp) => Answer(iAxisVMApp != null ? 24 : 0);
    }

    public class AxisVMDotNetAddonPluginServerClassTests
    {
        readonly AxisVMDotNetAddonPluginServerClass_v1_0_FW4 server = new AxisVMDotNetAddonPluginServerClass_v1_0_FW4();
        /// <summary>
        /// The contract takes the application as an object, so a plain object is enough.
        /// Assert.Same then checks that the server passed this very reference on.
        /// </summary>
        readonly object app = new object();
        readonly string root, a, b;

        public AxisVMDotNetAddonPluginServerClassTests()
        {
            // Resets the working directory, which is shared by the whole process and which one
            // test moves to root. xUnit runs this constructor before each test.
            Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory);
            root = NewTree(out a, out b);
        }

        /// <summary>
        /// Builds a fresh temporary tree with A.dll at the top, B.dll in Sub (both copies of this
        /// assembly) and Broken.dll, four bytes that cannot be loaded. Returns the root and passes
        /// the A and B paths back through the out parameters.
        /// </summary>
        static string NewTree(out string a, out string b)
        {
            string root = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
            a = Path.Combine(root, "A.dll");
            b = Path.Combine(Directory.CreateDirectory(Path.Combine(root, "Sub")).FullName, "B.dll");
            File.Copy(typeof(TestAddon).Assembly.Location, a);
            File.Copy(typeof(TestAddon).Assembly.Location, b);
            File.WriteAllBytes(Path.Combine(root, "Broken.dll"), new byte[] { 1, 2, 3, 4 });
            return root;
        }

        [Fact]
        public void FindsAddonsInANewListOrAppendedAndListsThem()
        {
            // A new server lists nothing.
            Assert.Equal(0, server.Count());
            // CreateNewList 1 starts a new list. The result is the number found by this search, 2,
            // since Broken.dll is not counted.
            Assert.Equal(2, server.FindAddonPlugins(root, "*.dll", 1));
            string other = NewTree(out string c, out string d);
            // With 0 the second tree's two add-ons are appended: the call still answers 2, but
            // Count gives 4.
            Assert.Equal(2, server.FindAddonPlugins(other, "*.dll", 0));
            Assert.Equal(4, server.Count());
            // Both sides are sorted ordinally, because the listing order is not relied on and the
            // random folder names decide how a, b, c and d sort.
            Assert.Equal(new[] { a, b, c, d }.OrderBy(f => f, StringComparer.Ordinal), Enumerable.Range(0, 4).Select(server.GetAddonPluginFileName).OrderBy(f => f, StringComparer.Ordinal));
            // Index 4 is past the four entries, so it gives "".
            Assert.Equal("", server.GetAddonPluginFileName(4));

            // With 1 again the list is replaced, which leaves only c and d at indexes 0 and 1.
            Assert.Equal(2, server.FindAddonPlugins(other, "*.dll", 1));
            Assert.Equal(new[] { c, d }, Enumerable.Range(0, 2).Select(server.GetAddonPluginFileName).OrderBy(f => f, StringComparer.Ordinal));
        }

        [Fact]
        public void FindsTheAddonsWhenTheWorkingDirectoryIsNotTheServersFolder()
        {
            Directory.SetCurrentDirectory(root);
            Assert.Equal(2, server.FindAddonPlugins(root, "*.dll", 1));
        }

        // A dependency the server may only read (read-only, or held open by a reader that shares reading only) is still read.
        [Fact]
        public void ReadsADependencyThatMayOnlyBeRead()
        {
            // The open stream shares reading only, so a second open asking for write access would
            // fail. GetAssemblyAsBytes must open the file for reading alone to return its bytes.
            using (new FileStream(a, FileMode.Open, FileAccess.Read, FileShare.Read))
                Assert.Equal(File.ReadAllBytes(a), (byte[])typeof(AxisVMDotNetAddonPluginServerClass_v1_0_FW4).GetMethod("GetAssemblyAsBytes", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(server, new object[] { a }));
        }

        [Fact]
        public void VersionsAndHandlesGoThroughToTheAddons()
        {
            server.FindAddonPlugins(root, "*.dll", 1);
            // The answers come from the add-on's Version (3) and SubVersion (7), and either listed
            // file gives them.
            Assert.Equal(3, server.GetVersion(a));
            Assert.Equal(7, server.GetSubVersion(b));
            // Each setter returns the handle it was given and sets it on every listed add-on.
            Assert.Equal(101, server.SetAxisVMMainFormHandle(101));
            Assert.Equal(202, server.SetAxisVMApplicationHandle(202));
            Assert.Equal(2, TestAddon.Seen("main 101"));
            Assert.Equal(2, TestAddon.Seen("app 202"));
            Assert.Equal(1, server.GC_Collect());
        }

        [Fact]
        public void PluginCallsReachTheAddon()
        {
            server.FindAddonPlugins(root, "*.dll", 1);
            Assert.Equal("Add-on menu", server.Plugin_GetMenuItemText(a));
            Assert.Equal("menu 2", server.Plugin_GetTranslatedMenuItemText(a, 2));
            Assert.Equal(11, server.Plugin_IsMenuItemEnabled(a, app));
            Assert.Equal(12, server.Plugin_IsMenuItemVisible(a, app));
            Assert.Equal(1, server.Plugin_GetIsModalWindow(a));
            server.Plugin_Init(a, app);
            Assert.Same(app, TestAddon.Seen("Plugin_Init"));
            Assert.Equal(14, server.Plugin_Execute(a, app));
            server.Plugin_Deinit(a, app);
            Assert.Same(app, TestAddon.Seen("Plugin_Deinit"));
        }

        [Fact]
        public void AddonCallsReachTheAddon()
        {
            server.FindAddonPlugins(root, "*.dll", 1);
            Assert.Equal("Add-on hint", server.Addon_GetHintText(b));
            Assert.Equal("hint 10", server.Addon_GetTranslatedHintText(b, 10));
            Assert.Equal(21, server.Addon_IsItemEnabled(b, app));
            Assert.Equal(22, server.Addon_IsItemVisible(b, app));
            Assert.Equal(2, server.Addon_GetIsModalWindow(b));
            // The add-on's icon bytes {1, 2, 3} encoded as Base64 give "AQID".
            Assert.Equal("AQID", server.Addon_GetIconBitmapB64(b));
            Assert.Equal(0xFF00FF, server.Addon_GetIconBitmapTransparentColor(b));
            Assert.Equal(31, server.Addon_GetButtonPlaceFormId(b));
            Assert.Equal(32, server.Addon_GetButtonPlaceToolbarId(b));
            server.Addon_SetFormHandle(b, 303);
            Assert.Equal(303, TestAddon.Seen("Addon_FormHandle"));
            server.Addon_Init(b, app);
            Assert.Same(app, TestAddon.Seen("Addon_Init"));
            Assert.Equal(24, server.Addon_Execute(b, app));
            server.Addon_Deinit(b, app);
            Assert.Same(app, TestAddon.Seen("Addon_Deinit"));
        }

        [Fact]
        public void BeforeASearchForAnUnknownFileOrAThrowingAddonTheCallsGiveTheirErrorValues()
        {
            string unknown = Path.Combine(root, "Broken.dll");
            // Before any search the int calls give -2, while the string getter gives "", the
            // modal-window getter 0 and the icon getter null.
            Assert.Equal(new object[] { -2, -2, -2, -2, "", 0, null },
                new object[] { server.GetVersion(a), server.Plugin_Execute(a, app), server.Addon_IsItemEnabled(a, app), server.Addon_GetButtonPlaceFormId(a),
                    server.Plugin_GetMenuItemText(a), server.Addon_GetIsModalWindow(a), server.Addon_GetIconBitmapB64(a) });
            server.FindAddonPlugins(root, "*.dll", 1);
            // After a search, a path that was never listed gives -1 for the int calls and the same
            // "", 0 and null for the other kinds.
            Assert.Equal(new object[] { -1, -1, -1, -1, "", 0, null },
                new object[] { server.GetSubVersion(unknown), server.Plugin_Execute(unknown, app), server.Addon_IsItemEnabled(unknown, app), server.Addon_GetButtonPlaceToolbarId(unknown),
                    server.Addon_GetTranslatedHintText(unknown, 2), server.Plugin_GetIsModalWindow(unknown), server.Addon_GetIconBitmapB64(unknown) });

            // Makes both Execute calls throw inside the add-on, where the server must answer -1.
            // The finally block removes the key because domain data outlives the test.
            AppDomain.CurrentDomain.SetData("throw", true);
            try
            {
                Assert.Equal(-1, server.Plugin_Execute(a, app));
                Assert.Equal(-1, server.Addon_Execute(a, app));
            }
            finally { AppDomain.CurrentDomain.SetData("throw", null); }
        }
    }
}
