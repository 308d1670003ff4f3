// The v2_3 plug-in contract: v2 plus init, deinit, translated text and modality; loader 013 finds it through v2.
using AxisVM;
using AxisVMDotNetPluginInterface_v2;

namespace AxisVMDotNetPluginInterface_v2_3
{
    public interface IAxisVMDotNetPluginInterface_v2_3 : IAxisVMDotNetPluginInterface_v2
    {
        void InitPlugin(AxisVMApplicationClass iAxisVMApp);
        void DeinitPlugin(AxisVMApplicationClass iAxisVMApp);
        string GetTranslatedMenuItemText(ELanguage PrgLang);
        int IsPluginModalWindow { get; }
    }
}
