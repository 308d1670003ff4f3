/*
 * Implements the host's plug-in interface. The menu item is always enabled and visible, and a
 * click opens frmMain with the host application object. Init, deinit and each click force a
 * garbage collection and wait for pending finalizers.
 */
using System;
using AxisVM;
using AxisVMDotNetPluginInterface_v2_3;

namespace DRAVOLIO
{
    // The plug-in the host's loader finds: a click shows the take-off form with the host's application.
    public class AxisVMPluginFunctions : IAxisVMDotNetPluginInterface_v2_3
    {
        public int AxisVMMainFormHandle { get; set; }
        public int AxisVMApplicationHandle { get; set; }
        public string MenuItemText => "Massenauszug";
        public int PluginVersion => 2;
        public int IsPluginModalWindow => 1;
        /// <summary>
        /// The language is ignored, so every language gets the same German menu text.
        /// </summary>
        public string GetTranslatedMenuItemText(ELanguage PrgLang) => MenuItemText;
        public int IsMenuItemEnabled(AxisVMApplicationClass iAxisVMApp) => 1;
        public int IsMenuItemVisible(AxisVMApplicationClass iAxisVMApp) => 1;
        public void InitPlugin(AxisVMApplicationClass iAxisVMApp) { GC.Collect(); GC.WaitForPendingFinalizers(); }
        public void DeinitPlugin(AxisVMApplicationClass iAxisVMApp) { GC.Collect(); GC.WaitForPendingFinalizers(); }

        public int MenuItemClick_v2(AxisVMApplicationClass iAxisVMApp)
        {
            new frmMain().ShowDialog(true, iAxisVMApp);
            GC.Collect();
            GC.WaitForPendingFinalizers();
            // Returns 0 whatever happened in the form.
            return 0;
        }
    }
}
