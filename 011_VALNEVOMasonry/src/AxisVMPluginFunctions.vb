Imports AxisVM

Public Class AxisVMPluginFunctions
    Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3

    ''' <summary>
    ''' Both handles start at 0 and are only stored here.
    ''' </summary>
    Public Property AxisVMMainFormHandle() As Integer = 0 Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
    Public Property AxisVMApplicationHandle() As Integer = 0 Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle

    Public Sub DeinitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin
    End Sub

    Public Sub InitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.InitPlugin
    End Sub

    Public Function IsMenuItemEnabled(iAxisVMApp As AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled
        ' Returns 1 unconditionally, so the menu entry is always enabled.
        Return 1
    End Function

    Public Function IsMenuItemVisible(iAxisVMApp As AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible
        ' Returns 1 unconditionally, so the menu entry is always visible.
        Return 1
    End Function

    ''' <summary>
    ''' Shows the form until it closes with urCloseApp; urOnSelect lets the user select the walls
    ''' and shows it again with urAfterSelect, which converts them.
    ''' </summary>
    Public Function MenuItemClick_v2(iAxisVMApp As AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2
        ' The host application is stored in the shared module field before the form exists, since
        ' the form's start-up reads the host through that module.
        fAxApp = iAxisVMApp
        Dim f As New NonLoadBearingWallForm
        f.PluginStartUP()
        ' PluginStartUP closes the form before it is shown when an update is to be installed.
        While f.UserResult <> EUserResult.urCloseApp AndAlso Not f.IsDisposed
            f.ShowDialog()
            If f.UserResult = EUserResult.urOnSelect Then
                ' The host's modal selection runs while the form is hidden. The result is changed
                ' before the loop shows the form again, so the next showing sees urAfterSelect
                ' instead of repeating the selection.
                AxisModel.StartModalSelection("", ELongBoolean.lbTrue, ChrW(17))
                f.UserResult = EUserResult.urAfterSelect
            End If
        End While
        ' The plug-in returns 0 to the host however the form ended.
        Return 0
    End Function

    Public Function GetTranslatedMenuItemText(PrgLang As ELanguage) As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.GetTranslatedMenuItemText
        ' Any language other than German and French falls through to the English text.
        Select Case PrgLang
            Case ELanguage.lngGerman
                Return "Nicht tragende Mauerwerkswände"
            Case ELanguage.lngFrench
                Return "Murs en maçonnerie non porteurs"
        End Select
        Return "Non-load-bearing masonry walls"
    End Function

    Public ReadOnly Property MenuItemText As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get
            ' The fixed German text with four leading spaces is the exact string the tests pass to
            ' find the menu entry.
            Return "    Nicht tragende Mauerwerkswände"
        End Get
    End Property

    Public ReadOnly Property PluginVersion As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.PluginVersion
        Get
            Return 2
        End Get
    End Property

    Public ReadOnly Property IsPluginModalWindow As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsPluginModalWindow
        Get
            ' 1 reports the plug-in window as modal, matching the ShowDialog loop in
            ' MenuItemClick_v2.
            Return 1
        End Get
    End Property
End Class
