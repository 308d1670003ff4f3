Imports AxisVM

Public Class AxisVMPluginFunctions
    Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3

    Public Property AxisVMMainFormHandle() As Integer = 0 Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
    Public Property AxisVMApplicationHandle() As Integer = 0 Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle

    Public Sub DeinitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Public Function IsMenuItemEnabled(iAxisVMApp As AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled
        Return 1
    End Function

    Public Function IsMenuItemVisible(iAxisVMApp As AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible
        Return 1
    End Function

    Public Function MenuItemClick_v2(iAxisVMApp As AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2
        Dim frm As New MainMsgBox
        frm.ShowDialog(True, iAxisVMApp)
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Return 0
    End Function

    Public Sub InitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.InitPlugin
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Public Function GetTranslatedMenuItemText(ByVal PrgLang As AxisVM.ELanguage) As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.GetTranslatedMenuItemText
        Select Case PrgLang
            Case AxisVM.ELanguage.lngGerman
                Return "Bewehrungsdarstellung"
            Case AxisVM.ELanguage.lngFrench
                Return "Affichage des armatures"
            Case AxisVM.ELanguage.lngItalian
                Return "Visualizzazione armature"
            Case AxisVM.ELanguage.lngHungarian
                Return "Vasalás megjelenítése"
            Case Else
                Return "Reinforcement display"
        End Select
    End Function

    Public ReadOnly Property MenuItemText As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get
            Return "    Bewehrungsdarstellung"
        End Get
    End Property

    Public ReadOnly Property PluginVersion As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.PluginVersion
        Get
            Return 2
        End Get
    End Property

    Public ReadOnly Property IsPluginModalWindow As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsPluginModalWindow
        Get
            Return 1
        End Get
    End Property
End Class
