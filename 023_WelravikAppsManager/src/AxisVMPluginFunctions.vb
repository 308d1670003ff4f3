' Adds a menu entry to the AxisVM host that opens a modal manager window. The host queries this
' class through the plugin interface for the menu text, visibility, enabled state, modality and
' version. On a click, the host application object is cast and handed to a new form shown as a
' dialog. Init, click and deinit each force a garbage collection and wait for pending finalizers.
Imports AxisVM
Imports AxisVM.AxisVMApplicationClass
Imports AxisVMDotNetPluginInterface_v2_3


Public Class AxisVMPluginFunctions
    Implements IAxisVMDotNetPluginInterface_v2_3

    Private _AxisVMMainFormHandle As Integer = 0
    Private _AxisVMApplicationHandle As Integer = 0
    ''' <summary>
    ''' The language argument is ignored, so every host language gets the same English text.
    ''' </summary>
    Public Function GetTranslatedMenuItemText(ByVal PrgLang As AxisVM.ELanguage) As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.GetTranslatedMenuItemText

        Return "Welravik Apps Manager"

    End Function

    ''' <summary>
    ''' ShowDialog blocks until the user closes the form, and the Using block then disposes it. The
    ''' cast throws InvalidCastException if the object is not an AxisVMApplication.
    ''' </summary>
    Public Sub StartManager(ByVal axApp As Object)
        Using axm As New WelravikAppsManagerForm
            axm.axapp = CType(axApp, AxisVM.AxisVMApplication)
            axm.ShowDialog()
        End Using
    End Sub

    Public Sub DeinitPlugin(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin

        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()

    End Sub

    ''' <summary>
    ''' The constant 1 keeps the entry enabled, and IsMenuItemVisible keeps it visible, whatever the
    ''' host state.
    ''' </summary>
    Public Function IsMenuItemEnabled(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled

        Return 1
    End Function

    Public Function IsMenuItemVisible(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible

        Return 1
    End Function

    ''' <summary>
    ''' Returns 0 only after the dialog closes. The forced collection afterwards lets objects the
    ''' form dropped be finalized before control goes back to the host.
    ''' </summary>
    Public Function MenuItemClick_v2(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2

        StartManager(iAxisVMApp)

        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        Return 0

    End Function

    Public ReadOnly Property MenuItemText() As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get

            ' Matches GetTranslatedMenuItemText except for the "zzzz" prefix.
            Return "zzzzWelravik Apps Manager"
        End Get
    End Property

    Public Sub InitPlugin(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.InitPlugin
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
    End Sub

    Public ReadOnly Property IsPluginModalWindow() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsPluginModalWindow
        Get
            ' The value 1 reports a modal window, consistent with the ShowDialog call in
            ' StartManager.
            Return 1
        End Get
    End Property

    ''' <summary>
    ''' Both handle properties only store and return what the host assigns.
    ''' </summary>
    Public Property AxisVMApplicationHandle() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle
        Get
            Return _AxisVMApplicationHandle
        End Get
        Set(ByVal value As Integer)
            _AxisVMApplicationHandle = value
        End Set
    End Property

    Public Property AxisVMMainFormHandle() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
        Get
            Return _AxisVMMainFormHandle
        End Get
        Set(ByVal value As Integer)
            _AxisVMMainFormHandle = value
        End Set
    End Property

    Public ReadOnly Property PluginVersion() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.PluginVersion
        Get
            Return 2
        End Get
    End Property

End Class
