' Test data of the host's tests: one plug-in per loader (v2_3 for 013, v1 for 018, an add-on for 017). They are loaded
' from bytes, so they report what they saw through the domain's data; the v2_3 one does what the test asks ("action").
Imports AxisVM
Imports AxisVMDotNetAddonPluginInterface_v1_0
Imports AxisVMDotNetPluginInterface
Imports AxisVMDotNetPluginInterface_v2_3

Public Module Report
    Public Sub Seen(key As String, value As Object)
        AppDomain.CurrentDomain.SetData(key, value)
    End Sub
End Module

Public Class V23Plugin
    Implements IAxisVMDotNetPluginInterface_v2_3

    Public Property AxisVMApplicationHandle As Integer Implements IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle
    Public Property AxisVMMainFormHandle As Integer Implements IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
    Public ReadOnly Property MenuItemText As String Implements IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get
            Return "Test plug-in v2_3"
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
    Public Sub InitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements IAxisVMDotNetPluginInterface_v2_3.InitPlugin
    End Sub
    Public Sub DeinitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin
    End Sub
    Public Function GetTranslatedMenuItemText(PrgLang As ELanguage) As String Implements IAxisVMDotNetPluginInterface_v2_3.GetTranslatedMenuItemText
        Return MenuItemText
    End Function
    Public Function IsMenuItemEnabled(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled
        Return If(iAxisVMApp.Models(1).Nodes.Count > 0, 1, 0)
    End Function
    Public Function IsMenuItemVisible(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible
        Return 1
    End Function

    Public Function MenuItemClick_v2(iAxisVMApp As AxisVMApplicationClass) As Integer Implements IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2
        Dim fAxApp As AxisVMApplication = iAxisVMApp
        Dim AxModel As AxisVMModel = fAxApp.Models(1)
        Select Case AppDomain.CurrentDomain.GetData("action")
            Case "select"
                AxModel.StartModalSelection("Select nodes", ELongBoolean.lbTrue, ChrW(1))
                Dim ids As Array = Nothing
                AxModel.Nodes.GetSelectedItemIds(ids)
                Seen("selected", ids)
            Case "new"
                Dim r As New RLine3d
                Dim lines As AxisVMLines3d = New AxisVMLines3dClass()
                lines.Add(r)
                Seen("lines3d", lines.Add(r))
                Dim other As New AxisVMLines3d
                Seen("other lines3d", other.Add(r))
                Seen("new application", New AxisVMApplication().Models(1).FileName)
            Case "settings"
                My.Settings.Runs += 1
                My.Settings.Save()
                Seen("hints", My.Settings.ShowHints)
            Case "fail"
                Dim f As New Form With {.Name = "Failing"}
                Dim b As New Button With {.Name = "Fail"}
                AddHandler b.Click, Sub() Throw New InvalidOperationException("Button failed")
                f.Controls.Add(b)
                f.ShowDialog()
            Case "hide"
                ' As 014 does on No: the modal dialog ends by hiding itself.
                Dim f As New Form With {.Name = "Hiding"}
                Dim b As New Button With {.Name = "Hide"}
                AddHandler b.Click, Sub() f.Hide()
                f.Controls.Add(b)
                f.ShowDialog()
            Case Else
                Seen("nodes", AxModel.Nodes.Count)
                Seen("version", CInt(fAxApp.Version.Substring(0, 2)))
                Seen("line 1", AxModel.Lines(1).StartNode & "-" & AxModel.Lines.Item(1).EndNode)
                AxModel.Lines.set_Selected(2, ELongBoolean.lbTrue)
        End Select
        Return 0
    End Function
End Class

Public Class V1Plugin
    Implements IAxisVMDotNetPluginInterface

    Public Property AxisVMMainFormHandle As Integer Implements IAxisVMDotNetPluginInterface.AxisVMMainFormHandle
    Public ReadOnly Property MenuItemText As String Implements IAxisVMDotNetPluginInterface.MenuItemText
        Get
            Return "Test plug-in v1"
        End Get
    End Property
    Public ReadOnly Property PluginVersion As Integer Implements IAxisVMDotNetPluginInterface.PluginVersion
        Get
            Return 1
        End Get
    End Property
    Public Sub MenuItemClick() Implements IAxisVMDotNetPluginInterface.MenuItemClick
        Seen("v1", AxisVMMainFormHandle)
    End Sub
End Class

Public Class AddOn
    Implements IAxisVMDotNetAddonPluginInterface_v1_0

    Public ReadOnly Property Version As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.Version
        Get
            Return 1
        End Get
    End Property
    Public ReadOnly Property SubVersion As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.SubVersion
        Get
            Return 0
        End Get
    End Property
    Public Property AxisVMMainFormHandle As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.AxisVMMainFormHandle
    Public Property AxisVMApplicationHandle As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.AxisVMApplicationHandle
    Public Property Addon_FormHandle As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.Addon_FormHandle
    Public ReadOnly Property Plugin_MenuItemText As String Implements IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_MenuItemText
        Get
            Return "Test add-on"
        End Get
    End Property
    Public ReadOnly Property Addon_HintText As String Implements IAxisVMDotNetAddonPluginInterface_v1_0.Addon_HintText
        Get
            Return "Test button"
        End Get
    End Property
    Public ReadOnly Property Plugin_IsModalWindow As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_IsModalWindow
        Get
            Return 1
        End Get
    End Property
    Public ReadOnly Property Addon_IsModalWindow As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.Addon_IsModalWindow
        Get
            Return 1
        End Get
    End Property
    Public ReadOnly Property Addon_IconBitmap As Byte() Implements IAxisVMDotNetAddonPluginInterface_v1_0.Addon_IconBitmap
        Get
            Return Nothing
        End Get
    End Property
    Public ReadOnly Property Addon_IconBitmapTransparentColor As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.Addon_IconBitmapTransparentColor
        Get
            Return 0
        End Get
    End Property
    Public ReadOnly Property Addon_ButtonPlaceFormId As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.Addon_ButtonPlaceFormId
        Get
            Return 0
        End Get
    End Property
    Public ReadOnly Property Addon_ButtonPlaceToolbarId As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.Addon_ButtonPlaceToolbarId
        Get
            Return 0
        End Get
    End Property
    Public Function Plugin_GetTranslatedMenuItemText(PrgLang As Integer) As String Implements IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_GetTranslatedMenuItemText
        Return Plugin_MenuItemText
    End Function
    Public Function Addon_GetTranslatedHintText(PrgLang As Integer) As String Implements IAxisVMDotNetAddonPluginInterface_v1_0.Addon_GetTranslatedHintText
        Return Addon_HintText
    End Function
    Public Function Plugin_IsMenuItemEnabled(iAxisVMApp As Object) As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_IsMenuItemEnabled
        Return 1
    End Function
    Public Function Plugin_IsMenuItemVisible(iAxisVMApp As Object) As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_IsMenuItemVisible
        Return 1
    End Function
    Public Function Addon_IsItemEnabled(iAxisVMApp As Object) As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.Addon_IsItemEnabled
        Return 1
    End Function
    Public Function Addon_IsItemVisible(iAxisVMApp As Object) As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.Addon_IsItemVisible
        Return 1
    End Function
    Public Sub Plugin_Init(iAxisVMApp As Object) Implements IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_Init
    End Sub
    Public Sub Plugin_Deinit(iAxisVMApp As Object) Implements IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_Deinit
    End Sub
    Public Sub Addon_Init(iAxisVMApp As Object) Implements IAxisVMDotNetAddonPluginInterface_v1_0.Addon_Init
    End Sub
    Public Sub Addon_Deinit(iAxisVMApp As Object) Implements IAxisVMDotNetAddonPluginInterface_v1_0.Addon_Deinit
    End Sub
    Public Function Plugin_Execute(iAxisVMApp As Object) As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_Execute
        Seen("add-on menu", CType(iAxisVMApp, AxisVMApplication).Models(1).Nodes.Count)
        Return 0
    End Function
    Public Function Addon_Execute(iAxisVMApp As Object) As Integer Implements IAxisVMDotNetAddonPluginInterface_v1_0.Addon_Execute
        Seen("add-on button", CType(iAxisVMApp, AxisVMApplication).Models(1).Nodes.Count)
        Return 0
    End Function
End Class

Namespace My
    ' The plug-in's saved options (user scope), as the settings designer writes them.
    Friend NotInheritable Class MySettings
        Inherits Configuration.ApplicationSettingsBase
        Public Shared ReadOnly Property [Default] As MySettings = CType(Synchronized(New MySettings()), MySettings)
        <Configuration.UserScopedSetting(), Configuration.DefaultSettingValue("True")>
        Public Property ShowHints As String
            Get
                Return CType(Me("ShowHints"), String)
            End Get
            Set
                Me("ShowHints") = Value
            End Set
        End Property
        <Configuration.UserScopedSetting(), Configuration.DefaultSettingValue("0")>
        Public Property Runs As Integer
            Get
                Return CType(Me("Runs"), Integer)
            End Get
            Set
                Me("Runs") = Value
            End Set
        End Property
    End Class

    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
