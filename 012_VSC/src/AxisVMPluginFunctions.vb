Imports AxisVM
Imports AxisVMDotNetPluginInterface_v2_3

Public Class AxisVMPluginFunctions
    Implements IAxisVMDotNetPluginInterface_v2_3

    Public Property AxisVMMainFormHandle() As Integer = 0 Implements IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
    Public Property AxisVMApplicationHandle() As Integer = 0 Implements IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle

    Public Sub InitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements IAxisVMDotNetPluginInterface_v2_3.InitPlugin
    End Sub

    Public Sub DeinitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin
        ' A full collection followed by waiting for pending finalizers runs before the host
        ' deinitialises the plug-in.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Public Function IsMenuItemEnabled(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled
        Return 1
    End Function

    Public Function IsMenuItemVisible(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible
        Return 1
    End Function

    ''' <summary>
    ''' The form works on the slabs selected before it opens; InitializeAxisVM runs first, as its Load
    ''' needs the application and the domains.
    ''' </summary>
    Public Function MenuItemClick_v2(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2
        Dim f As New MainMask
        f.InitializeAxisVM(iAxisVMApp)
        f.ShowDialog()
        ' The same collection runs after every closing of the form, before control returns to the
        ' host.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Return 0
    End Function

    Public Function GetTranslatedMenuItemText(PrgLang As ELanguage) As String Implements IAxisVMDotNetPluginInterface_v2_3.GetTranslatedMenuItemText
        ' The host's language is mapped to a language code, and "AppName" is looked up in that
        ' language.
        Return Translation.GetText("AppName", Translation.getLanguage(PrgLang))
    End Function

    Public ReadOnly Property MenuItemText As String Implements IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get
            ' The German name with four leading spaces; the tests find the entry by its trimmed
            ' text.
            Return "    " & Translation.GetText("AppName", "DE")
        End Get
    End Property

    Public ReadOnly Property PluginVersion As Integer Implements IAxisVMDotNetPluginInterface_v2_3.PluginVersion
        Get
            ' The plug-in reports interface version 2.
            Return 2
        End Get
    End Property

    Public ReadOnly Property IsPluginModalWindow As Integer Implements IAxisVMDotNetPluginInterface_v2_3.IsPluginModalWindow
        Get
            ' 1 reports the plug-in window as modal, matching ShowDialog in MenuItemClick_v2.
            Return 1
        End Get
    End Property
End Class
