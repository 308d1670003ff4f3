// The add-on contract v1.0 that loader 017 looks for and calls (menu item "Plugin_" and toolbar button "Addon_").
namespace AxisVMDotNetAddonPluginInterface_v1_0
{
   /// <summary>
   /// Members starting with Plugin_ serve the menu item and those starting with Addon_ serve the
   /// toolbar button. For each host call on a file, the loader calls the matching member of that
   /// file's add-on.
   /// </summary>
   public interface IAxisVMDotNetAddonPluginInterface_v1_0
   {
      int Version { get; }
      int SubVersion { get; }
      int AxisVMMainFormHandle { get; set; }
      int AxisVMApplicationHandle { get; set; }

      string Plugin_MenuItemText { get; }
      /// <summary>
      /// PrgLang is a plain int here, where the v2_3 plug-in contract takes ELanguage.
      /// </summary>
      string Plugin_GetTranslatedMenuItemText(int PrgLang);
      int Plugin_IsMenuItemEnabled(object iAxisVMApp);
      int Plugin_IsMenuItemVisible(object iAxisVMApp);
      int Plugin_IsModalWindow { get; }
      void Plugin_Init(object iAxisVMApp);
      void Plugin_Deinit(object iAxisVMApp);
      int Plugin_Execute(object iAxisVMApp);

      string Addon_HintText { get; }
      string Addon_GetTranslatedHintText(int PrgLang);
      int Addon_IsItemEnabled(object iAxisVMApp);
      int Addon_IsItemVisible(object iAxisVMApp);
      int Addon_IsModalWindow { get; }
      /// <summary>
      /// The loader passes these bytes to the host as Base64 text.
      /// </summary>
      byte[] Addon_IconBitmap { get; }
      int Addon_IconBitmapTransparentColor { get; }
      int Addon_ButtonPlaceFormId { get; }
      int Addon_ButtonPlaceToolbarId { get; }
      /// <summary>
      /// Set for one file through the loader's Addon_SetFormHandle.
      /// </summary>
      int Addon_FormHandle { get; set; }
      void Addon_Init(object iAxisVMApp);
      void Addon_Deinit(object iAxisVMApp);
      int Addon_Execute(object iAxisVMApp);
   }
}
