' Entry point through which AxisVM loads this plugin. The host reads the menu text, version and
' modal flag, asks whether the menu item is enabled and visible, and calls MenuItemClick_v2 when
' it is chosen. The click handler opens the TSV form modally with the host application object. The
' init, deinit and click paths each force a garbage collection and wait for finalizers before
' returning to the host.
Imports AxisVM

Public Class AxisVMPluginFunctions 'Do not change the class name!
    Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3

    ' INTERFACE - DO NOT DELETE, EDIT !
    ' The handle of the Axis dialog
    Public Property AxisVMMainFormHandle() As Integer = 0 Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
    ' The handle of the current application
    Public Property AxisVMApplicationHandle() As Integer = 0 Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle


    ''' <summary>
    ''' Forcing a collection and waiting for finalizers lets unreachable COM wrappers release their
    ''' references to AxisVM objects when the plugin unloads.
    ''' </summary>
    Public Sub DeinitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin

        GC.Collect()
        GC.WaitForPendingFinalizers()

    End Sub
    Public Function IsMenuItemEnabled(iAxisVMApp As AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled


        Return 1    'return 0 if the menu item is disabled otherwise return non zero

    End Function
    Public Function IsMenuItemVisible(iAxisVMApp As AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible


        ' The menu item is always visible; the application argument is not consulted.
        Return 1
    End Function

    Public Function MenuItemClick_v2(iAxisVMApp As AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2
        Dim frmPFM As New TSV
        ' ShowDialog blocks until the form closes, so the collection below runs only after the
        ' form's work is done.
        frmPFM.ShowDialog(True, iAxisVMApp)


        GC.Collect()
        GC.WaitForPendingFinalizers()
        Return 0
    End Function


    Public Sub InitPlugin(iAxisVMApp As AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.InitPlugin


        GC.Collect()
        GC.WaitForPendingFinalizers()


    End Sub

    Public Function GetTranslatedMenuItemText(ByVal PrgLang As AxisVM.ELanguage) As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.GetTranslatedMenuItemText

        ' German, English, Italian and French each return their own string. Any language not
        ' listed falls back to the English text.
        Select Case PrgLang
            Case AxisVM.ELanguage.lngGerman
                Return "Teilschnittgrössenverfahren"
            Case AxisVM.ELanguage.lngEnglish
                Return "Partial Internal Forces Method"
            Case AxisVM.ELanguage.lngItalian
                Return "Efficienza plastica"
            Case AxisVM.ELanguage.lngFrench
                Return "Efficacité plastique"
            Case Else
                Return "Partial Internal Forces Method"

        End Select

    End Function
    Public ReadOnly Property MenuItemText As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get
            ' Fixed German text regardless of the program language, unlike
            ' GetTranslatedMenuItemText.
            Return " Teilschnittgrössenverfahren"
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
