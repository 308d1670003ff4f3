' Adds a "Nodes" command to the AxisVM host through its plugin interface. The host reads menu
' text, enabled and visible state, version and modality from this class, and calls InitPlugin,
' MenuItemClick_v2 and DeinitPlugin around the plugin's use. A click runs Execute, which opens the
' Nodes form. Execute then alternates between showing the dialog and starting a modal selection in
' the host model until the form reports OK. The two handles are only stored and returned, and
' garbage collection is forced after init, click and deinit.
Imports AxisVM
Imports AxisVMDotNetPluginInterface_v2_3
Imports AxisVMDotNetAddonPluginInterface_v1_0


Public Class AxisVMPluginFunctions
    Implements IAxisVMDotNetPluginInterface_v2_3

    Private _AxisVMMainFormHandle As Integer = 0
    Private _AxisVMApplicationHandle As Integer = 0

    ' Property: AxisVMApplicationHandle
    Public Property AxisVMApplicationHandle() As Integer Implements IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle
        Get
            Return _AxisVMApplicationHandle
        End Get
        Set(ByVal value As Integer)
            _AxisVMApplicationHandle = value
        End Set
    End Property

    ' Property: AxisVMMainFormHandle
    Public Property AxisVMMainFormHandle() As Integer Implements IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
        Get
            Return _AxisVMMainFormHandle
        End Get
        Set(ByVal value As Integer)
            _AxisVMMainFormHandle = value
        End Set
    End Property

    Public Sub DeinitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin
        ' Collecting and then waiting for finalizers lets objects the plugin left unreachable be
        ' finalized before control goes back to the host.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Public Function IsMenuItemEnabled(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled
        Return 1 ' vbTrue <- Menu Item will be enabled
    End Function

    Public Function IsMenuItemVisible(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible
        Return 1 ' vbTrue <- Menu Item will be visible
    End Function

    Public Function MenuItemClick_v2(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2
        Execute(iAxisVMApp)
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Return 0
    End Function

    Public Sub InitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements IAxisVMDotNetPluginInterface_v2_3.InitPlugin
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Public Function GetTranslatedMenuItemText(PrgLang As ELanguage) As String Implements IAxisVMDotNetPluginInterface_v2_3.GetTranslatedMenuItemText
        ' Romanian and Spanish have empty cases, so they leave the Select and get "Nodes", the
        ' same as any language not listed.
        Select Case PrgLang
            Case ELanguage.lngGerman     ' German
                Return "Knoten"
            Case ELanguage.lngFrench    ' French
                Return "Noeud"
            Case ELanguage.lngItalian     ' Italian
                Return "Nodi"
            Case ELanguage.lngHungarian     ' Hungarian
                Return "Csomópontok"
            Case ELanguage.lngRomanian
            Case ELanguage.lngSpanish
        End Select
        Return "Nodes"
    End Function

    Public ReadOnly Property MenuItemText As String Implements IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get
            ' This is a fixed German string with leading spaces. Only GetTranslatedMenuItemText
            ' changes with the language.
            Return "    Knoten"
        End Get
    End Property

    Public ReadOnly Property PluginVersion As Integer Implements IAxisVMDotNetPluginInterface_v2_3.PluginVersion
        Get
            Return 2 '1 - according to  IAxisVMDotNetPluginInterface (old version)
            '2 - according to  IAxisVMDotNetPluginInterface_v2
        End Get
    End Property

    Public ReadOnly Property IsPluginModalWindow As Integer Implements IAxisVMDotNetPluginInterface_v2_3.IsPluginModalWindow
        Get
            Return 1 ' vbTrue
        End Get
    End Property

    ''' <summary>
    ''' The dialog is shown once per loop pass. Each selection request hands control to the host's
    ''' modal selection, then sets an "After" result so the loop shows the dialog again. For
    ''' example, eurSelectNodes leads to a node selection, then eurAfterSelectNodes, then the dialog
    ''' reappears.
    ''' </summary>
    Sub Execute(iAxisVMApp As AxisVMApplication)
        Dim f As New Nodes()

        f.fAxApp = iAxisVMApp

        ' Setup must leave UserResult different from eurOK, or the While loop is skipped and the
        ' dialog never opens.
        f.Setup()
        ' Any result other than eurOK, including ones no case handles, reshows the dialog.
        While (f.UserResult <> eUserResult.eurOK)
            f.ShowDialog()

            Select Case f.UserResult
                Case eUserResult.eurSelectDomains
                    ' Unlike the other two selections, this one passes an empty prompt and a
                    ' different character argument.
                    f.AxisModel.StartModalSelection("", ELongBoolean.lbTrue, ChrW(17))
                    f.UserResult = eUserResult.eurAfterSelectDomains
                Case eUserResult.eurSelectNodes
                    Debug.Print("in select nodes")
                    ' The prompt's resource key is the base name, "_" and ResourceEnding, so the
                    ' text follows the form's language.
                    f.AxisModel.StartModalSelection(My.Resources.ResourceManager.GetString("SelectMoreNodes_" & f.ResourceEnding), ELongBoolean.lbTrue, ChrW(1))
                    f.UserResult = eUserResult.eurAfterSelectNodes
                Case eUserResult.eurSelectPlane
                    Debug.Print("in select plane")
                    ' This uses the same character argument as node selection but its own prompt
                    ' resource.
                    f.AxisModel.StartModalSelection(My.Resources.ResourceManager.GetString("Select3Nodes_" & f.ResourceEnding), ELongBoolean.lbTrue, ChrW(1))
                    f.UserResult = eUserResult.eurAfterSelectPlane
            End Select
        End While

    End Sub

End Class
