' Implements the host's .NET plugin interface so AxisVM can list, enable and launch one menu
' command. The host queries the menu text, visibility and enablement, and on a click calls
' MenuItemClick_v2. That method sets up the VirtualBeamsSectionSegments form and shows it as a
' modal dialog in a loop, passing control to AxisVM's domain selection whenever the form asks for
' it. The click path reads the shared AxisModel and Dongle fields of AxisVMVariables. The init,
' deinit and click paths end with a forced garbage collection.
Imports AxisVM
Imports AxisVMDotNetPluginInterface_v2_3
Imports Welravik.Apps.Core

Public Class AxisVMPluginFunctions
    Implements IAxisVMDotNetPluginInterface_v2_3

    Public Property AxisVMApplicationHandle As Integer Implements IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle
        Get
            Return _AxisVMApplicationHandle
        End Get
        Set(Value As Integer)
            _AxisVMApplicationHandle = Value
        End Set
    End Property
    Private _AxisVMApplicationHandle As Integer = 0
    Public Property AxisVMMainFormHandle As Integer Implements IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
        Get
            Return _AxisVMMainFormHandle
        End Get
        Set(Value As Integer)
            _AxisVMMainFormHandle = Value
        End Set
    End Property
    Private _AxisVMMainFormHandle As Integer = 0

    Public Sub DeinitPlugin(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin
        ' Forces a collection and waits for pending finalizers so objects released during the
        ' session are finalized before control returns to the host.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Public Function IsMenuItemEnabled(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled
        ' Returns 1 unconditionally, as does IsMenuItemVisible, so the command is offered whatever
        ' the model state.
        Return 1
    End Function

    Public Function IsMenuItemVisible(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible
        Return 1
    End Function

    Public Function MenuItemClick_v2(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2

        ' Created outside the Try so the crash handler can still read its Modul and Version, and
        ' so the Dispose after the Try always has an instance.
        Dim frmRENVEFEN As New VirtualBeamsSectionSegments()
        Try
            frmRENVEFEN.Setup(iAxisVMApp)
            ' A form that Setup closed (licence, update) is not shown.
            If frmRENVEFEN.IsDisposed Then Return 0
            Debug.Print("initialized axisvm")
            ' Reset before the loop, which ends only on OK or Cancel from the form; any other
            ' state, including eurAfterSelect, shows the dialog again.
            frmRENVEFEN.UserResult = eUserResult.eurNothing
            Do Until frmRENVEFEN.UserResult = eUserResult.eurOK Or frmRENVEFEN.UserResult = eUserResult.eurCancel
                frmRENVEFEN.ShowDialog()
                If frmRENVEFEN.UserResult = eUserResult.eurSelect Then
                    ' Hands control to AxisVM's modal selection, and the returned count picks the
                    ' next state. For example, 3 selected domains set eurAfterSelect and the
                    ' dialog reopens in that state, while 0 shows a message and keeps eurSelect
                    ' before the form is shown again.
                    Dim nResults As Integer = AxisVMVariables.AxisModel.StartModalSelection("Please select domains, where section segments shall be created.", 1, ChrW(17))
                    If nResults > 0 Then
                        frmRENVEFEN.UserResult = eUserResult.eurAfterSelect
                    Else
                        MsgBox(My.Resources.Resources.ResourceManager.GetString("str_no_slab_selected" & VirtualBeamsSectionSegments.ResourceEnding))
                        frmRENVEFEN.UserResult = eUserResult.eurSelect
                    End If
                End If
            Loop
        Catch ex As Exception
            ' Any exception from setup, selection or the dialog ends the loop and is logged as a
            ' crash with the form's module name and version; it is not rethrown, so cleanup still
            ' runs.
            If AxisVMVariables.Dongle.ToString <> "" Then
                AppUseLogger.LogAppCrash(Str(AxisVMVariables.Dongle), frmRENVEFEN.Modul, frmRENVEFEN.Version)
            Else
                Dim LicNum As String = "0000"
                AppUseLogger.LogAppCrash(LicNum, frmRENVEFEN.Modul, frmRENVEFEN.Version)
            End If

        End Try


        ' Reached after both a normal exit and a logged crash. The collection that follows
        ' finalizes objects from the session before the method returns 0, its only return value.
        frmRENVEFEN.Dispose()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Return 0
    End Function

    Public Sub InitPlugin(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.InitPlugin
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Public Function GetTranslatedMenuItemText(ByVal PrgLang As AxisVM.ELanguage) As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.GetTranslatedMenuItemText
        ' Only four languages get their own text; every other value falls to the English label,
        ' which is the same as MenuItemText.
        Select Case PrgLang
            Case AxisVM.ELanguage.lngGerman
                Return "Virtuelle Stäbe und Segmentschnitte"
            Case AxisVM.ELanguage.lngFrench
                Return "Poutres virtuelles et segments de section"
            Case AxisVM.ELanguage.lngCzech
                Return "Virtuální nosníky a segmenty řezů"
            Case AxisVM.ELanguage.lngSlovakian
                Return "Virtuálne nosníky a segmenty rezov"
            Case Else
                Return "Virtual beams and section segments"
        End Select
    End Function

    Public ReadOnly Property MenuItemText As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get
            Return "Virtual beams and section segments"
        End Get
    End Property

    Public ReadOnly Property PluginVersion As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.PluginVersion
        Get
            Return 2
        End Get
    End Property

    ''' <summary>
    ''' Returns 1, consistent with MenuItemClick_v2 blocking on ShowDialog until the form reports OK
    ''' or Cancel.
    ''' </summary>
    Public ReadOnly Property IsPluginModalWindow As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsPluginModalWindow
        Get
            Return 1
        End Get
    End Property

End Class
