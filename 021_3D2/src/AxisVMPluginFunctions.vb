' Connects a 3D-to-2D conversion dialog to the AxisVM host as a plugin menu item. The host sets
' the window handles through the properties, and queries the menu text, version and enabled and
' visible state. MenuItemClick_v2 runs the dialog and lets the user make selections in the host
' model. InitPlugin and DeinitPlugin only force a garbage collection.
Imports System.Windows.Forms

Public Class AxisVMPluginFunctions
    Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3

    ''' <summary>
    ''' Both handles start at zero until the host assigns them through the properties below, and
    ''' this class only stores and returns them.
    ''' </summary>
    Private _AxisVMMainFormHandle As Integer = &H0
    Private _AxisVMApplicationHandle As Integer = &H0

    Public Sub DeinitPlugin(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin

        GC.Collect()
        GC.WaitForPendingFinalizers()

    End Sub


    Public Property AxisVMApplicationHandle() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle
        Get
            Return _AxisVMApplicationHandle
        End Get
        Set(ByVal Value As Integer)
            _AxisVMApplicationHandle = Value
        End Set
    End Property

    Public Property AxisVMMainFormHandle() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
        Get
            Return _AxisVMMainFormHandle
        End Get
        Set(ByVal Value As Integer)
            _AxisVMMainFormHandle = Value
        End Set
    End Property

    ''' <summary>
    ''' Returning 1 keeps the menu item enabled whatever the model's state, and IsMenuItemVisible
    ''' does the same for visibility.
    ''' </summary>
    Public Function IsMenuItemEnabled(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled

        Return 1
    End Function

    Public Function IsMenuItemVisible(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible

        Return 1
    End Function

    ''' <summary>
    ''' Calls Setup only after AxApp is assigned, so the form has the application to work with
    ''' before it is first shown.
    ''' </summary>
    Public Function MenuItemClick_v2(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2
        Dim f As New frm3Dto2D
        f.AxApp = iAxisVMApp
        f.Setup()
        ' Loops until the form reports OK or Cancel, or is disposed. For example, choosing select
        ' sets eurSelect and closes the dialog, and the selection then runs in the host.
        Do Until f.UserResult = eUserResult.eurOK Or f.UserResult = eUserResult.eurCancel Or f.IsDisposed
            f.ShowDialog()
            If f.UserResult = eUserResult.eurSelect Then
                f.AxModel.StartModalSelection("", AxisVM.ELongBoolean.lbTrue, ChrW(17))
                ' Marking eurAfterSelect keeps the loop going, so the dialog reopens after the
                ' selection instead of treating eurSelect as a final result.
                f.UserResult = eUserResult.eurAfterSelect
            End If
        Loop
        ' Disposes the form before collecting, so its resources are released within the click.
        f.Dispose()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Return 0
    End Function

    Public Sub InitPlugin(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.InitPlugin


        GC.Collect()
        GC.WaitForPendingFinalizers()

    End Sub

    ''' <summary>
    ''' Every language case returns the same text as MenuItemText.
    ''' </summary>
    Public Function GetTranslatedMenuItemText(ByVal PrgLang As AxisVM.ELanguage) As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.GetTranslatedMenuItemText
        Select Case PrgLang
            Case AxisVM.ELanguage.lngFrench
                Return "3D2"
            Case AxisVM.ELanguage.lngSpanish
                Return "3D2"
            Case AxisVM.ELanguage.lngGerman
                Return "3D2"
            Case Else
                Return "3D2"
        End Select
    End Function

    Public ReadOnly Property MenuItemText() As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get
            Return "3D2"
        End Get
    End Property
    Public ReadOnly Property PluginVersion() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.PluginVersion
        Get
            Return 2
        End Get
    End Property
    Public ReadOnly Property IsPluginModalWindow() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsPluginModalWindow
        Get
            Return 1
        End Get
    End Property

End Class
