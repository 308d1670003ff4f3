Imports AxisVM
Imports AxisVMDotNetPluginInterface_v2_3

''' <summary>Entry class the v2 loader finds: shows frmMain, runs the slab selection it asks for and shows it again.</summary>
Public Class AxisVMPluginFunctions
    Implements IAxisVMDotNetPluginInterface_v2_3

    ''' <summary>
    ''' Window handles the host sets through the two properties below; no code in this class reads
    ''' them.
    ''' </summary>
    Private _AxisVMMainFormHandle As Integer = 0
    Private _AxisVMApplicationHandle As Integer = 0

    Public Property AxisVMApplicationHandle() As Integer Implements IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle
        Get
            Return _AxisVMApplicationHandle
        End Get
        Set(ByVal value As Integer)
            _AxisVMApplicationHandle = value
        End Set
    End Property

    Public Property AxisVMMainFormHandle() As Integer Implements IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
        Get
            Return _AxisVMMainFormHandle
        End Get
        Set(ByVal value As Integer)
            _AxisVMMainFormHandle = value
        End Set
    End Property

    Public Sub DeinitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin
        ' Init, deinit and each menu click force a full collection and wait for pending finalizers
        ' before control returns to the host.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Public Function IsMenuItemEnabled(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled
        ' Both this and IsMenuItemVisible return 1 whatever the model holds.
        Return 1
    End Function

    Public Function IsMenuItemVisible(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible
        Return 1
    End Function

    Public Function MenuItemClick_v2(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2
        ' Execute returns only when its form loop ends; the click then always reports 0.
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
        ' Same text for every language; MenuItemText below adds leading spaces to it.
        Return "ABV"
    End Function

    Public ReadOnly Property MenuItemText As String Implements IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get
            Return "    ABV"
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

    Sub Execute(iAxisVMApp As AxisVMApplication)
        AxisVMVariables.AxApp = iAxisVMApp
        Dim f As New frmMain()
        ' Setup leaves UserResult at eurNothing; a form it closed (licence, update) is not shown.
        f.Setup()
        If f.IsDisposed Then Exit Sub
        ' The form is shown again after every modal selection in the host, and the loop ends only
        ' once a close leaves UserResult at eurOK.
        While SharedVariables.UserResult <> EUserResult.eurOK
            f.ShowDialog()
            If SharedVariables.UserResult = EUserResult.eurSelect Then
                ' The prompt comes from resources in the language Resourcelang names; setting
                ' eurAfterSelect afterwards means no second selection starts unless the form asks
                ' for eurSelect again.
                AxisVMVariables.AxModel.StartModalSelection(My.Resources.Resources.ResourceManager.GetString("strChooseSlab_" & SharedVariables.Resourcelang), ELongBoolean.lbTrue, ChrW(17))
                SharedVariables.UserResult = EUserResult.eurAfterSelect
            End If
        End While
    End Sub

End Class
