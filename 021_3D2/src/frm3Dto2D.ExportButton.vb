' Handles the export button of the 3D-to-2D form and offers two helpers, one to update progress
' and one to match a level's height. While a run can be stopped, the button asks whether to
' cancel. Otherwise it checks the export settings, sets UserResult and closes the form. Errors go
' to a handler that reports them and closes the app.
Imports System.IO
Imports Newtonsoft.Json
Imports AxisVM
Imports System.ComponentModel
Imports Welravik.Apps.Core

Partial Public Class frm3Dto2D
    Inherits System.Windows.Forms.Form

    Public Sub UpdateProgessBarAndLabel(infotext As String)
        Me.lblProgress.Text = infotext
        Me.ProgressBar1.PerformStep()
    End Sub

    Private Function FindLevel(GD As myGroupedDomains) As Boolean
        ' Uses the shared ZToFind, which must be set first. With DTol 0.001 and ZToFind 3.0, a
        ' level of 3.0005 matches and 3.002 does not.
        If Math.Abs(GD.Level - ZToFind) < DTol Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        On Error GoTo Err
        ' In this state the button only sets BolCancelClicked and returns, so the running process
        ' must check that flag itself.
        If BolAllowStop Then
            Dim Result = MsgBox(My.Resources.ResourceManager.GetString("str_Sind_Sie_sicher_dass_Sie_den_Prozedur" & ResourceEnding), vbYesNo, "Abbrechen")
            If Result = MsgBoxResult.Yes Then
                BolCancelClicked = True
            End If
            Exit Sub
        End If

        If tbDirectory.Text = "" Then
            MsgBox(My.Resources.ResourceManager.GetString("str_Ordner" & ResourceEnding))
            Exit Sub
        End If

        OriginalFileName = AxModel.FileName

        Dim FileNamePartH As String = System.IO.Path.GetFileNameWithoutExtension(AxModel.FileName)

        If Me.cbExportLoads.Checked Then
            ' Choosing OK clears both load options and goes on without them; Cancel stops the
            ' export.
            If AxResults.get_ResultCaseCount(EAnalysisType.atLinearStatic) <= 0 Then
                Dim ret1 = MsgBox(My.Resources.ResourceManager.GetString("str_keine_Ergebnisse" & ResourceEnding), vbOKCancel)
                If ret1 = MsgBoxResult.Ok Then
                    Me.cbExportLoads.Checked = False
                    Me.cbNewLoadCases.Checked = False
                Else
                    Exit Sub
                End If
            End If
        End If

        Dim Count As Integer = AxDomains.Count

        ' AxDomains is 1-based, and one unmeshed domain stops the export.
        For I As Integer = 1 To Count
            If CBool(AxDomains.Item(I).MeshExists) = False Then
                MsgBox(My.Resources.ResourceManager.GetString("str_kein_Netz" & ResourceEnding))
                Exit Sub
            End If
        Next

        UserResult = eUserResult.eurSelect
        Me.Close()
        Exit Sub

Err:
        ' The report depends on BolCancelClicked, and both branches close the app.
        If BolCancelClicked Then
            MsgBox(My.Resources.ResourceManager.GetString("str_Der_Prozedur_wurde_abgebrochen" & ResourceEnding))
        Else
            MsgBox(Err.Erl & vbNewLine & Err.Description & vbNewLine & Err.Source)
        End If
        CloseApp()
    End Sub

End Class
