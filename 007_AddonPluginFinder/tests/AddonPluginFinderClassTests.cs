// Tests of the finder (007): the plug-in types of one DLL file, found in a copy of this test assembly.
using System;
using System.IO;
using System.Linq;
using Xunit;

namespace AddonPluginFinder.Tests
{
    /// <summary>
    /// InheritedPlugin gets IDisposable only through this interface, so the first test checks that
    /// indirect implementations are found too.
    /// </summary>
    public interface IDerivedContract : IDisposable { }
    public class DirectPlugin : IDisposable { public void Dispose() { } }
    public class InheritedPlugin : IDerivedContract { public void Dispose() { } }

    public class AddonPluginFinderClassTests
    {
        /// <summary>
        /// Each call makes a new randomly named temp folder, so copies named Plugin.dll from
        /// different tests never clash.
        /// </summary>
        static string NewFolder() => Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;

        [Fact]
        public void FindsTheTypesOfOneFileThatImplementTheInterfaceAlsoInherited()
        {
            string file = Path.Combine(NewFolder(), "Plugin.dll");
            // The copy is this test assembly itself, so the finder loads the types declared above
            // from a different path.
            File.Copy(typeof(DirectPlugin).Assembly.Location, file);

            var names = new AddonPluginFinderClass().TryLoadingAddonPlugin(file, typeof(IDisposable)).Select(t => t.FullName).ToList();

            Assert.Contains(typeof(DirectPlugin).FullName, names);
            Assert.Contains(typeof(InheritedPlugin).FullName, names);
            // The test class does not implement IDisposable, so finding it would mean the filter
            // is not applied.
            Assert.DoesNotContain(typeof(AddonPluginFinderClassTests).FullName, names);
        }

        // A plug-in file the finder may only read (read-only, or held open by a reader that shares reading only) still gives its types.
        [Fact]
        public void FindsTheTypesOfAFileThatMayOnlyBeRead()
        {
            string file = Path.Combine(NewFolder(), "Plugin.dll");
            File.Copy(typeof(DirectPlugin).Assembly.Location, file);

            // While this reader is open with FileShare.Read, the finder succeeds only if it asks
            // for read access alone.
            using (new FileStream(file, FileMode.Open, FileAccess.Read, FileShare.Read))
                Assert.Contains(typeof(DirectPlugin).FullName, new AddonPluginFinderClass().TryLoadingAddonPlugin(file, typeof(IDisposable)).Select(t => t.FullName));
        }

        [Fact]
        public void BrokenOrMissingFileGivesEmptyListAndTheBrokenOneALogEntry()
        {
            var finder = new AddonPluginFinderClass();
            // Clearing the log first means the checks below see only entries from this test.
            File.Delete(finder.GetLogFileName());
            string broken = Path.Combine(NewFolder(), "Broken.dll");
            File.WriteAllBytes(broken, new byte[] { 1, 2, 3, 4, 5, 6, 7, 8 });

            Assert.Empty(finder.TryLoadingAddonPlugin(broken, typeof(IDisposable)));
            Assert.Empty(finder.TryLoadingAddonPlugin(broken + ".missing", typeof(IDisposable)));
            string log = File.ReadAllText(finder.GetLogFileName());
            Assert.Contains(broken, log);
            // The missing path begins with the broken path, so Contains alone would pass if only
            // the missing file were logged; this check rules that out.
            Assert.DoesNotContain(broken + ".missing", log);
        }
    }
}
