// Tests of the v2 plug-in loader (013) on v2_3 plug-in files that are copies of this test assembly.
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.Serialization;
using AxisVM;
using AxisVMDotNetPluginInterface_v2_3;
using Xunit;

namespace AxisVMDotNetPluginServer_v2.Tests
{
    // The plug-in (v2_3, found through v2); it is loaded from bytes, so it reports through the domain's data.
    public class V23Plugin : IAxisVMDotNetPluginInterface_v2_3
    {
        /// <summary>
        /// Reads a key from the current domain's data. The test's own V23Plugin type and the copy
        /// loaded from bytes are distinct types, so a static field would not be shared between
        /// them, while domain data is. Gives null for a key never set.
        /// </summary>
        public static object Seen(string key) => AppDomain.CurrentDomain.GetData(key);
        /// <summary>
        /// Adds 1 to a per-key counter, counting a missing key as 0: the first call stores 1 and
        /// the second stores 2.
        /// </summary>
        static void Count(string key) => AppDomain.CurrentDomain.SetData(key, (int)(Seen(key) ?? 0) + 1);

        public string MenuItemText => "V2_3 plug-in";
        public int PluginVersion => 2;
        /// <summary>
        /// The key carries the value, so once the server has handed 4711 to both loaded files,
        /// "main 4711" reads 2.
        /// </summary>
        public int AxisVMMainFormHandle { get => 0; set => Count("main " + value); }
        public int AxisVMApplicationHandle { get => 0; set => Count("app " + value); }
        /// <summary>
        /// Answers 1 (and IsMenuItemVisible answers 3) only when an application object arrives, so
        /// a test can tell that the server passed it on.
        /// </summary>
        public int IsMenuItemEnabled(AxisVMApplicationClass iAxisVMApp) => iAxisVMApp != null ? 1 : 0;
        public int IsMenuItemVisible(AxisVMApplicationClass iAxisVMApp) => iAxisVMApp != null ? 3 : 0;
        public int MenuItemClick_v2(AxisVMApplicationClass iAxisVMApp)
        {
            // Setting the domain key "throw" makes the click fail, which checks that the server
            // turns a throwing plug-in into -1.
            if (Seen("throw") != null) throw new InvalidOperationException();
            // Stores the very object it received, so Assert.Same can check that the server handed
            // its argument over unchanged.
            AppDomain.CurrentDomain.SetData("clicked with", iAxisVMApp);
            return 0;
        }
        public void InitPlugin(AxisVMApplicationClass iAxisVMApp) { }
        public void DeinitPlugin(AxisVMApplicationClass iAxisVMApp) { }
        public string GetTranslatedMenuItemText(ELanguage PrgLang) => MenuItemText;
        public int IsPluginModalWindow => 1;
    }

    public class TestApplication : AxisVMApplicationClass { }

    public class AxisVMDotNetPluginServerClass_v2Tests
    {
        /// <summary>
        /// xUnit builds a new instance for each test, so each test gets its own temporary folder
        /// tree and its own server.
        /// </summary>
        readonly string root = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
        readonly string a, b;
        readonly AxisVMDotNetPluginServerClass_v2 server = new AxisVMDotNetPluginServerClass_v2();
        /// <summary>
        /// Creates the TestApplication without running any constructor. The object only has to
        /// travel through the server to the plug-in.
        /// </summary>
        readonly AxisVMApplicationClass app = (AxisVMApplicationClass)FormatterServices.GetUninitializedObject(typeof(TestApplication));

        public AxisVMDotNetPluginServerClass_v2Tests()
        {
            // The working directory is shared by the whole process, and one test moves it to root.
            // Each test therefore starts from the test binaries' folder again.
            Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory);
            a = Path.Combine(root, "A.dll");
            b = Path.Combine(Directory.CreateDirectory(Path.Combine(root, "Sub")).FullName, "B.dll");
            File.Copy(typeof(V23Plugin).Assembly.Location, a);
            File.Copy(typeof(V23Plugin).Assembly.Location, b);
            // Four bytes cannot form an assembly, so Broken.dll matches "*.dll" but is not
            // counted. Later tests use it as a path the server never listed.
            File.WriteAllBytes(Path.Combine(root, "Broken.dll"), new byte[] { 1, 2, 3, 4 });
        }

        [Fact]
        public void FindsV23PluginsInAFolderTreeAndListsNamesAndMenuTextsByIndex()
        {
            // Before any search the list is empty, so any index gives "".
            Assert.Equal("", server.GetPluginMenuItemText(0));
            Assert.Equal(2, server.FindPlugins(root, "*.dll"));

            // Sorted because the test does not rely on the search order; root's "A.dll" sorts
            // before "Sub/B.dll".
            Assert.Equal(new[] { a, b }, new[] { server.GetPluginFileName(0), server.GetPluginFileName(1) }.OrderBy(f => f));
            Assert.Equal("V2_3 plug-in", server.GetPluginMenuItemText(0));
            Assert.Equal("", server.GetPluginFileName(2));
            Assert.Equal("", server.GetPluginMenuItemText(2));
        }

        [Fact]
        public void FindsThePluginsWhenTheWorkingDirectoryIsNotTheServersFolder()
        {
            Directory.SetCurrentDirectory(root);
            Assert.Equal(2, server.FindPlugins(root, "*.dll"));
        }

        [Fact]
        public void PluginVersionIsThePluginsOrMinusOneForAnUnknownFileOrMinusTwoBeforeASearch()
        {
            // -2 means no search has run yet. After a search, Broken.dll, which was never listed,
            // gives -1.
            Assert.Equal(-2, server.GetPluginVersion(a));
            server.FindPlugins(root, "*.dll");
            Assert.Equal(2, server.GetPluginVersion(b));
            Assert.Equal(-1, server.GetPluginVersion(Path.Combine(root, "Broken.dll")));
        }

        [Fact]
        public void MainFormAndApplicationHandlesGoToEveryPlugin()
        {
            server.FindPlugins(root, "*.dll");
            Assert.Equal(4711, server.SetAxisVMMainFormHandle(4711));
            Assert.Equal(815, server.SetAxisVMApplicationHandle(815));
            Assert.Equal(2, V23Plugin.Seen("main 4711"));
            Assert.Equal(2, V23Plugin.Seen("app 815"));
        }

        [Fact]
        public void MenuItemStateAndClickGoToThePluginWithTheApplication()
        {
            string unknown = Path.Combine(root, "Broken.dll");
            Assert.Equal(new[] { -2, -2, -2 }, new[] { server.IsMenuItemEnabled(a, app), server.IsMenuItemVisible(a, app), server.MenuItemClick_v2(a, app) });
            server.FindPlugins(root, "*.dll");

            Assert.Equal(1, server.IsMenuItemEnabled(a, app));
            Assert.Equal(3, server.IsMenuItemVisible(b, app));
            Assert.Equal(0, server.MenuItemClick_v2(a, app));
            Assert.Same(app, V23Plugin.Seen("clicked with"));
            Assert.Equal(new[] { -1, -1, -1 }, new[] { server.IsMenuItemEnabled(unknown, app), server.IsMenuItemVisible(unknown, app), server.MenuItemClick_v2(unknown, app) });
            // The finally block clears the key, because domain data outlives this test instance
            // and would make later clicks in the same domain throw.
            AppDomain.CurrentDomain.SetData("throw", true);
            try { Assert.Equal(-1, server.MenuItemClick_v2(b, app)); }
            finally { AppDomain.CurrentDomain.SetData("throw", null); }
            Assert.Equal(1, server.GC_Collect());
        }

        // A dependency the server may only read (read-only, or held open by a reader that shares reading only) is still read.
        [Fact]
        public void ReadsADependencyThatMayOnlyBeRead()
        {
            // The open stream shares reading only, so any other open that asks for write access
            // fails. The private GetAssemblyAsBytes, reached by reflection, must therefore open
            // the file for reading alone.
            using (new FileStream(a, FileMode.Open, FileAccess.Read, FileShare.Read))
                Assert.Equal(File.ReadAllBytes(a), (byte[])typeof(AxisVMDotNetPluginServerClass_v2).GetMethod("GetAssemblyAsBytes", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(server, new object[] { a }));
        }
    }
}
