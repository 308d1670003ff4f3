Imports AxisVM
Imports AxisVMDotNetPluginInterface_v2_3

Public Class AxisVMPluginFunctions
    Implements IAxisVMDotNetPluginInterface_v2_3

    ''' <summary>
    ''' The handle properties start at 0 and are only stored here; nothing in this class reads them.
    ''' </summary>
    Public Property AxisVMMainFormHandle() As Integer = 0 Implements IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
    Public Property AxisVMApplicationHandle() As Integer = 0 Implements IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle

    ''' <summary>
    ''' Nothing is prepared at load time, because each menu click builds a new form in Execute.
    ''' </summary>
    Public Sub InitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements IAxisVMDotNetPluginInterface_v2_3.InitPlugin
    End Sub

    Public Sub DeinitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin
        ' A forced collection followed by waiting for finalizers lets objects left over from
        ' earlier runs be finalized before the plug-in is released.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Public Function IsMenuItemEnabled(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled
        ' 1 is returned for every call, so the menu item is enabled whatever the model holds;
        ' visibility works the same way.
        Return 1
    End Function

    Public Function IsMenuItemVisible(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible
        Return 1
    End Function

    Public Function MenuItemClick_v2(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2
        ' Execute blocks until the form loop ends, and the collection that follows runs once per
        ' click.
        Execute(iAxisVMApp)
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Return 0
    End Function

    Public Function GetTranslatedMenuItemText(PrgLang As ELanguage) As String Implements IAxisVMDotNetPluginInterface_v2_3.GetTranslatedMenuItemText
        ' Any language not listed here, English included, falls through to the English text.
        Select Case PrgLang
            Case ELanguage.lngGerman
                Return "Kantengelenke"
            Case ELanguage.lngFrench
                Return "Articulations de bord"
            Case ELanguage.lngItalian
                Return "Cerniere di bordo"
            Case ELanguage.lngHungarian
                Return "Élcsuklók"
        End Select
        Return "Edge hinges"
    End Function

    Public ReadOnly Property MenuItemText As String Implements IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get
            ' The leading spaces are part of this text, and the text stays German for every
            ' language.
            Return "    Kantengelenke"
        End Get
    End Property

    Public ReadOnly Property PluginVersion As Integer Implements IAxisVMDotNetPluginInterface_v2_3.PluginVersion
        Get
            Return 2
        End Get
    End Property

    Public ReadOnly Property IsPluginModalWindow As Integer Implements IAxisVMDotNetPluginInterface_v2_3.IsPluginModalWindow
        Get
            Return 1
        End Get
    End Property

    ''' <summary>
    ''' One form serves every round: Select closes it with eurSelect, the walls are picked in AxisVM
    ''' and the form is shown again. Setup closes the form when an update is to be installed.
    ''' </summary>
    Sub Execute(iAxisVMApp As AxisVMApplication)
        Dim f As New Edge()
        f.fAxApp = iAxisVMApp
        f.Setup()
        ' IsDisposed is checked before each showing, so a form that Setup has already closed is
        ' never shown.
        Do While Not f.IsDisposed
            f.ShowDialog()
            If f.UserResult <> EUserResult.eurSelect Then Exit Do
            ' The enum value is turned into a character because the selection call takes its type
            ' as a string.
            f.AxisModel.StartModalSelection("", ELongBoolean.lbTrue, ChrW(ESelectionType.seltAllDomains))
            ' Resetting to eurOk means the next round exits unless Select is chosen again.
            f.UserResult = EUserResult.eurOk
        Loop
    End Sub
End Class
