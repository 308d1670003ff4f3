// Tests of the v1 plug-in loader (018) on plug-in files that are copies of this test assembly.
using System;
using System.IO;
using System.Linq;
using AxisVMDotNetPluginInterface;
using Xunit;

namespace AxisVMDotNetPluginServer.Tests
{
    // The plug-in; it is loaded from bytes, so it reports through the domain's data.
    public class V1Plugin : IAxisVMDotNetPluginInterface
    {
        /// <summary>
        /// Returns the count as an int, with 0 for a key never set. Domain data is used because the
        /// copy loaded from bytes has its own static fields.
        /// </summary>
        public static int Seen(string key) => (int)(AppDomain.CurrentDomain.GetData(key) ?? 0);
        static void Count(string key) => AppDomain.CurrentDomain.SetData(key, Seen(key) + 1);

        public string MenuItemText => "V1 plug-in";
        public int PluginVersion => 1;
        /// <summary>
        /// Each plug-in instance that receives a handle adds 1 under "handle " followed by the
        /// value.
        /// </summary>
        public int AxisVMMainFormHandle { get => 0; set => Count("handle " + value); }
        public void MenuItemClick()
        {
            // Setting "throw" in the domain data makes the click fail, which checks that the
            // server gives -1.
            if (AppDomain.CurrentDomain.GetData("throw") != null) throw new InvalidOperationException();
            Count("click");
        }
    }

    public class AxisVMDotNetPluginServerClassTests
    {
        readonly string root = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
        readonly string a, b;
        readonly AxisVMDotNetPluginServerClass server = new AxisVMDotNetPluginServerClass();

        public AxisVMDotNetPluginServerClassTests()
        {
            // Before each test, resets the working directory, which is shared by the whole process
            // and which one test moves to root.
            Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory);
            a = Path.Combine(root, "A.dll");
            b = Path.Combine(Directory.CreateDirectory(Path.Combine(root, "Sub")).FullName, "B.dll");
            File.Copy(typeof(V1Plugin).Assembly.Location, a);
            File.Copy(typeof(V1Plugin).Assembly.Location, b);
            // Four bytes that cannot be loaded: the file matches "*.dll" but is not counted, and
            // it serves as a path the server never listed.
            File.WriteAllBytes(Path.Combine(root, "Broken.dll"), new byte[] { 1, 2, 3, 4 });
        }

        [Fact]
        public void FindsPluginsInAFolderTreeAndListsNamesAndMenuTextsByIndex()
        {
            // Before a search, any index gives "".
            Assert.Equal("", server.GetPluginFileName(0));
            Assert.Equal(2, server.FindPlugins(root, "*.dll"));

            Assert.Equal(new[] { a, b }, new[] { server.GetPluginFileName(0), server.GetPluginFileName(1) }.OrderBy(f => f));
            Assert.Equal("V1 plug-in", server.GetPluginMenuItemText(1));
            Assert.Equal("", server.GetPluginFileName(2));
            Assert.Equal("", server.GetPluginMenuItemText(2));
            // A negative index also gives "" rather than failing.
            Assert.Equal("", server.GetPluginFileName(-1));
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
            // Gives -2 before any search. After one, the plug-in's own version gives 1 and an
            // unlisted file gives -1.
            Assert.Equal(-2, server.GetPluginVersion(a));
            server.FindPlugins(root, "*.dll");
            Assert.Equal(1, server.GetPluginVersion(b));
            Assert.Equal(-1, server.GetPluginVersion(Path.Combine(root, "Broken.dll")));
        }

        [Fact]
        public void MenuItemClickCallsThePluginAndReportsErrors()
        {
            // Clicking before a search gives -2.
            Assert.Equal(-2, server.MenuItemClick(a));
            server.FindPlugins(root, "*.dll");
            // Clicks are counted in domain data, which outlives this test instance. The count is
            // therefore read first, and only the increase is checked.
            int clicks = V1Plugin.Seen("click");

            Assert.Equal(0, server.MenuItemClick(a));
            Assert.Equal(clicks + 1, V1Plugin.Seen("click"));
            Assert.Equal(-1, server.MenuItemClick(Path.Combine(root, "Broken.dll")));
            AppDomain.CurrentDomain.SetData("throw", true);
            // A click that throws must come back as -1. The finally block clears the key so that
            // later clicks in the domain succeed.
            try { Assert.Equal(-1, server.MenuItemClick(b)); }
            finally { AppDomain.CurrentDomain.SetData("throw", null); }
        }

        [Fact]
        public void MainFormHandleGoesToEveryPlugin()
        {
            server.FindPlugins(root, "*.dll");
            Assert.Equal(4711, server.SetAxisVMMainFormHandle(4711));
            // Both A.dll and B.dll received 4711, so the counter reads 2.
            Assert.Equal(2, V1Plugin.Seen("handle 4711"));
        }
    }
}
