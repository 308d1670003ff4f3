// The COM interface of the add-on loader v1.0 FW4, through which the host calls its public methods.
using System;
using System.Runtime.InteropServices;

namespace AxisVMDotNetAddonPluginServer_v1_0_FW4
{
   /// <summary>
   /// The Guid fixes the interface's COM identity. InterfaceIsDual lets the host call it through
   /// the vtable or through IDispatch by the DispIds below, so changing either breaks hosts built
   /// against them.
   /// </summary>
   [Guid("B69EB10F-FB4C-4584-81DE-AC775E17230C")]
   [ComVisible(true), InterfaceType(ComInterfaceType.InterfaceIsDual)]
   public interface IAxisVMDotNetAddonPluginServerInterface_v1_0_FW4
   {
      /// <summary>
      /// A non-zero CreateNewList replaces the list and 0 appends to it. The result counts only the
      /// add-ons found by this search, not the whole list.
      /// </summary>
      [DispId(1000)] int FindAddonPlugins(string AddonPluginBasePath, string AddonPluginSearchPattern, int CreateNewList);
      /// <summary>
      /// An index outside the list gives "".
      /// </summary>
      [DispId(1001)] string GetAddonPluginFileName(int AddonPluginIndex);
      [DispId(1002)] int GC_Collect();
      /// <summary>
      /// Number of add-ons now in the list, including those from appended searches.
      /// </summary>
      [DispId(1003)] int Count();
      /// <summary>
      /// Gives -2 before any search and -1 for a file that is not in the list.
      /// </summary>
      [DispId(1004)] int GetVersion(string AddonPluginFileName);
      [DispId(1005)] int GetSubVersion(string AddonPluginFileName);
      [DispId(1006)] int SetAxisVMMainFormHandle(int FormHandle);
      [DispId(1007)] int SetAxisVMApplicationHandle(int ApplicationHandle);

      [DispId(1100)] string Plugin_GetMenuItemText(string AddonPluginFileName);
      [DispId(1101)] string Plugin_GetTranslatedMenuItemText(string AddonPluginFileName, int PrgLang);
      /// <summary>
      /// The application object crosses COM as IDispatch and is passed on to the add-on as an
      /// object.
      /// </summary>
      [DispId(1102)] int Plugin_IsMenuItemEnabled(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp);
      [DispId(1103)] int Plugin_IsMenuItemVisible(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp);
      /// <summary>
      /// Gives 0, not -2 or -1, when no listed add-on answers for the file.
      /// </summary>
      [DispId(1104)] int Plugin_GetIsModalWindow(string AddonPluginFileName);
      [DispId(1105)] void Plugin_Init(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp);
      [DispId(1106)] void Plugin_Deinit(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp);
      [DispId(1107)] int Plugin_Execute(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp);

      [DispId(1200)] string Addon_GetHintText(string AddonPluginFileName);
      [DispId(1201)] string Addon_GetTranslatedHintText(string AddonPluginFileName, int PrgLang);
      [DispId(1202)] int Addon_IsItemEnabled(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp);
      [DispId(1203)] int Addon_IsItemVisible(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp);
      [DispId(1204)] int Addon_GetIsModalWindow(string AddonPluginFileName);
      /// <summary>
      /// The add-on's icon bytes as Base64 text, or null when no add-on answers for the file.
      /// </summary>
      [DispId(1205)] string Addon_GetIconBitmapB64(string AddonPluginFileName);
      [DispId(1206)] int Addon_GetIconBitmapTransparentColor(string AddonPluginFileName);
      [DispId(1207)] int Addon_GetButtonPlaceFormId(string AddonPluginFileName);
      [DispId(1208)] int Addon_GetButtonPlaceToolbarId(string AddonPluginFileName);
      [DispId(1209)] void Addon_SetFormHandle(string AddonPluginFileName, int FormHandle);
      [DispId(1210)] void Addon_Init(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp);
      [DispId(1211)] void Addon_Deinit(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp);
      [DispId(1212)] int Addon_Execute(string AddonPluginFileName, [MarshalAs(UnmanagedType.IDispatch)] object iAxisVMApp);
   }
}
