' Collects and checks the input for a seismic equivalent-force calculation on an AxisVM model and
' starts it. Choosing a vibration load case in cbFall reads the mode coefficients into the mode
' lists and into SeismicEquivalentsX/Y, and cbSchwin picks the mode with the largest coefficient
' from those arrays. StatischeLastenTreeView removes earlier ERSX/ERSY cases and combinations,
' then fills two trees from which the user checks one case or one combination. btnOK runs
' KontrolleEingabe first and calls GetStoreysParameters only when that returns an empty list.
' Errors in most handlers show the error details and close the form.
Imports System.Math
Imports AxisVM

Partial Public Class ErsatzKraftMaske
    Inherits System.Windows.Forms.Form

#Region "Einstellungen und Deklarationen"
    Private Sub cbSchwin_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbSchwin.CheckedChanged
        ' Every handler with this label reports the error number, description, Erl, source and
        ' method name, then closes the form.
        On Error GoTo Err_Handler
        ' The handler only acts once FormLoaded is True.
        If FormLoaded = True Then

            ' Index of the largest coefficient. Because the test is strict, ties keep the first
            ' mode, and if no coefficient is above 0 the index stays 0.
            Dim max As Integer = 0
            If cbSchwin.Checked = False Then
                lblMx.Enabled = True
                lblMy.Enabled = True
                cbMx.Enabled = True
                cbMy.Enabled = True
                cbMx.SelectedIndex = 0
                cbMy.SelectedIndex = 0
            Else
                Dim XCoeff As Double = 0
                For i As Integer = 0 To UBound(SeismicEquivalentsX)
                    If SeismicEquivalentsX(i) > XCoeff Then
                        XCoeff = SeismicEquivalentsX(i)
                        max = i
                    End If
                Next
                cbMx.SelectedIndex = max
                ' Both the running maximum and its index are reset before the Y direction is
                ' scanned, so the X result does not carry over.
                XCoeff = 0
                max = 0
                For i As Integer = 0 To UBound(SeismicEquivalentsY)
                    If SeismicEquivalentsY(i) > XCoeff Then
                        XCoeff = SeismicEquivalentsY(i)
                        max = i
                    End If
                Next
                cbMy.SelectedIndex = max
                ' While automatic selection is on, the user cannot override the chosen modes.
                cbMx.Enabled = False
                cbMy.Enabled = False
                lblMx.Enabled = False
                lblMy.Enabled = False
                cbMx.Enabled = False
                cbMy.Enabled = False

            End If
        End If
        Exit Sub
Err_Handler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Sub

    Private Sub tbBeta_TextChanged(sender As Object, e As System.EventArgs) Handles tbBeta.TextChanged
        Dim BetaWert As Double
        ' Empty or non-numeric text keeps the previous Beta, but the chart is redrawn either way.
        If tbBeta.Text <> "" AndAlso Double.TryParse(tbBeta.Text, BetaWert) Then
            Beta = BetaWert
        End If
        ChartUpdate()
    End Sub

    Private Sub StatischeLastenTreeView()
        On Error GoTo Err_Handler
        Dim ERSX As Boolean = False

        ' LC is treated as a 1-based index, counting from Count down to 1. This first pass only
        ' detects whether ERSX or ERSY already exists.
        LC = AxisLoadCases.Count
        Do Until LC = 0
            If AxisLoadCases.get_Name(LC) = "ERSX" Or AxisLoadCases.get_Name(LC) = "ERSY" Then
                ERSX = True
            End If
            LC = LC - 1
        Loop
        If ERSX = True Then
            ' Answering No ends the application. ERSX is cleared first so no load case is deleted
            ' further down.
            If MessageBox.Show(My.Resources.ResourceManager.GetString("Frage1_LF" & ResourceEnding), "", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                ERSX = False
                Application.Exit()
            End If
        End If

        Dim ERSX_KOMB As Boolean = False

        ' The same detection for the four combination names ERSX+, ERSX-, ERSY+ and ERSY-.
        LC = AxisLoadCombinations.Count
        Do Until LC = 0
            If AxisLoadCombinations.get_Name(LC) = "ERSX+" Or AxisLoadCombinations.get_Name(LC) = "ERSX-" Or AxisLoadCombinations.get_Name(LC) = "ERSY+" Or AxisLoadCombinations.get_Name(LC) = "ERSY-" Then
                ERSX_KOMB = True
            End If
            LC = LC - 1
        Loop
        If ERSX_KOMB = True Then
            If MessageBox.Show(My.Resources.ResourceManager.GetString("Frage2_LF" & ResourceEnding), "", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                ' Both flags are cleared so neither deletion pass below runs.
                ERSX_KOMB = False
                ERSX = False
                Application.Exit()
            End If
        End If

        If ERSX = True Then
            LC = AxisLoadCases.Count
            ' Deleting while counting down means the indices still to be visited lie below LC, so
            ' a removal at LC cannot shift them.
            Do Until LC = 0
                If AxisLoadCases.get_Name(LC) = "ERSX" Or AxisLoadCases.get_Name(LC) = "ERSY" Then
                    AxisLoadCases.Delete(LC)
                End If

                LC = LC - 1
            Loop
        End If
        If ERSX_KOMB = True Then
            LC = AxisLoadCombinations.Count
            Do Until LC = 0
                If AxisLoadCombinations.get_Name(LC) = "ERSX+" Or AxisLoadCombinations.get_Name(LC) = "ERSX-" Or AxisLoadCombinations.get_Name(LC) = "ERSY+" Or AxisLoadCombinations.get_Name(LC) = "ERSY-" Then
                    AxisLoadCombinations.Delete(LC)
                End If

                LC = LC - 1
            Loop
        End If
        ' Both trees are filled after the deletions, in index order 1 to Count, so the deleted ERS
        ' entries never appear as choices.
        tvSLastfaelle.CheckBoxes = True
        i = 1
        Do Until i = AxisLoadCases.Count + 1

            tvSLastfaelle.Nodes.Add(AxisLoadCases.get_Name(i))
            i = i + 1
        Loop
        i = 1
        Do Until i = AxisLoadCombinations.Count + 1

            tvSLastkombi.Nodes.Add(AxisLoadCombinations.get_Name(i))
            i = i + 1
        Loop
        ' With no combinations in the model, the load-case tree is selected by default.
        If tvSLastkombi.Nodes.Count = 0 Then
            rbLastfaelle.Checked = True
        End If
        Exit Sub
Err_Handler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf &
              System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Sub

    Private Sub rbLastfaelle_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbLastfaelle.CheckedChanged
        On Error GoTo Err_Handler
        ' Activating the load-case tree unchecks every combination, so the later check sees a
        ' selection from one tree only.
        If rbLastfaelle.Checked = True Then
            tvSLastfaelle.Enabled = True
            For Each TreeNodeK In tvSLastkombi.Nodes
                TreeNodeK.checked = False
            Next TreeNodeK

        Else
            tvSLastfaelle.Enabled = False
        End If

        Exit Sub
Err_Handler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf &
              System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Sub

    Private Sub rbLastkombi_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbLastkombi.CheckedChanged
        On Error GoTo Err_Handler
        ' This mirrors rbLastfaelle: all load cases are unchecked when the combination tree
        ' becomes active.
        If rbLastkombi.Checked = True Then
            tvSLastkombi.Enabled = True
            For Each TreeNodeK In tvSLastfaelle.Nodes
                TreeNodeK.checked = False
            Next TreeNodeK

        Else
            tvSLastkombi.Enabled = False
        End If

        Exit Sub
Err_Handler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf &
              System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Sub

    Private Sub tvSLastfaelle_AfterCheck(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tvSLastfaelle.AfterCheck
        On Error GoTo Err_Handler
        ' Only checks made by mouse or keyboard are handled. The changes DiselectNodes makes in
        ' code come with a different Action, so they do not re-enter this handler. Unchecking a
        ' node leaves the tree with nothing checked.
        If e.Node.Checked = True And (e.Action = TreeViewAction.ByMouse Or e.Action = TreeViewAction.ByKeyboard) Then 'check the node checkstate is True...
            DiselectNodes(e.Node.TreeView.Nodes, e.Node)
        End If
        Exit Sub
Err_Handler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf &
             System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Sub

    Private Sub tvSLastkombi_AfterCheck(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tvSLastkombi.AfterCheck
        On Error GoTo Err_Handler
        ' Same single-selection rule for the combination tree.
        If e.Node.Checked = True And (e.Action = TreeViewAction.ByMouse Or e.Action = TreeViewAction.ByKeyboard) Then 'check the node checkstate is True...
            DiselectNodes(e.Node.TreeView.Nodes, e.Node)
        End If

        Exit Sub
Err_Handler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf &
              System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Makes the given node collection behave like a radio group: only CheckedNode stays checked.
    ''' It walks only the collection passed in, not child nodes.
    ''' </summary>
    Private Sub DiselectNodes(ByVal TreeNodestoUncheck As TreeNodeCollection, ByVal CheckedNode As TreeNode)
        For Each tn In TreeNodestoUncheck
            If tn Is CheckedNode Then
                tn.checked = True
            Else
                tn.checked = False
            End If
        Next
    End Sub
    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' The list holds the labels of missing inputs, so an empty list means the input is
        ' complete.
        Dim Platzhalter As List(Of String) = KontrolleEingabe()
        If Platzhalter.Count = 0 Then
            pB1.Visible = True
            pB1.PerformStep()
            ' Inputs on all three tabs and the mode radio buttons are locked so nothing changes
            ' while the calculation runs.
            For Each Ctrl In TabPage1.Controls
                Ctrl.Enabled = False
            Next
            For Each Ctrl In TabPage2.Controls
                Ctrl.Enabled = False
            Next
            For Each Ctrl In TabPage3.Controls
                Ctrl.Enabled = False
            Next
            btnOK.Enabled = False
            rbDecken.Enabled = False
            rbDecken2.Enabled = False
            ' AxisVM is hidden while GetStoreysParameters works on the model and shown again
            ' before this form closes.
            fAxApp.Visible = ELongBoolean.lbFalse
            GetStoreysParameters()
            fAxApp.Visible = ELongBoolean.lbTrue
            Me.Close()

        Else
            ' The missing field labels are shown comma-separated below the localized heading.
            MsgBox(My.Resources.ResourceManager.GetString("ErfParameter" & ResourceEnding) & Environment.NewLine & String.Join(", ", Platzhalter), MsgBoxStyle.Exclamation, My.Resources.ResourceManager.GetString("Ersatzkraftverfahren" & ResourceEnding))
        End If
    End Sub

    Private Sub cbFall_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbFall.SelectedIndexChanged
        On Error GoTo Err_Handler

        If cbFall.SelectedIndex >= 0 Then
            ' The combo index is 0-based and the AxisVM load case number 1-based, hence +1. Fs
            ' receives the frequencies of that case.
            AxisResults.GetAllFrequencies(EAnalysisType.atLinearVibration, cbFall.SelectedIndex + 1, Fs)
            cbMy.SelectedIndex = -1
            cbMx.SelectedIndex = -1
            cbMy.Items.Clear()
            cbMx.Items.Clear()
            i = 1
            ' Mode numbers are read from 1 to UBound(Fs), and the coefficient of mode i is stored
            ' at i-1, so array positions match combo item positions.
            ReDim SeismicEquivalentsX(UBound(Fs))
            ReDim SeismicEquivalentsY(UBound(Fs))
            Do While i <= UBound(Fs)
                SeismicCheck = AxisResults.GetSeismicEqCoeff(EAnalysisType.atLinearVibration, cbFall.SelectedIndex + 1, i, SeismicEq)
                cbMx.Items.Add("M" & i & " (" & FormatNumber(SeismicEq.seEpsX, 3) & ")")
                cbMy.Items.Add("M" & i & " (" & FormatNumber(SeismicEq.seEpsY, 3) & ")")
                ' The arrays keep the three-decimal figures shown in the lists, so automatic
                ' selection compares exactly what the user sees.
                SeismicEquivalentsX(i - 1) = FormatNumber(SeismicEq.seEpsX, 3)
                SeismicEquivalentsY(i - 1) = FormatNumber(SeismicEq.seEpsY, 3)
                i = i + 1
            Loop
            ' The first mode is selected by default. If automatic selection is on, the handler is
            ' re-run to pick the largest coefficients from the new arrays.
            cbMy.SelectedIndex = 0
            cbMx.SelectedIndex = 0
            If cbSchwin.Checked = True Then
                cbSchwin_CheckedChanged(cbSchwin, System.EventArgs.Empty)
            End If
        End If
        Exit Sub
Err_Handler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf &
              System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Sub


    Private Sub btnAbbrechen_Click(sender As System.Object, e As System.EventArgs) Handles btnAbbrechen.Click
        ' The flag is set before Close, so it is already True while the form closes.
        Cancel_Clicked = True
        Me.Close()
    End Sub

    Private Sub btnInfo_Click(sender As System.Object, e As System.EventArgs) Handles btnInfo.Click

        Welravik.Apps.Core.AppInfo.ShowInfo(Me, My.Resources.ResourceManager.GetString(STR_PRG_ID & ResourceEnding), Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString, My.Resources.ReleaseNotes, fAxApp.FullExePath, DemoVersion)
    End Sub

    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbSprache.SelectedIndexChanged
        ' Index 0 to 3 selects German, French, Italian or Czech. Any other index, including -1,
        ' falls back to English. The two report options are enabled only for German and French.
        If cbSprache.SelectedIndex = 0 Then
            ResourceEnding = "_DE"
            AppSprache = ELanguage.lngGerman
            rbBerichtnachWallis.Enabled = True
            rbBericht.Enabled = True
        ElseIf cbSprache.SelectedIndex = 1 Then
            ResourceEnding = "_FR"
            AppSprache = ELanguage.lngFrench
            rbBerichtnachWallis.Enabled = True
            rbBericht.Enabled = True
        ElseIf cbSprache.SelectedIndex = 2 Then
            ResourceEnding = "_IT"
            AppSprache = ELanguage.lngItalian
            rbBerichtnachWallis.Enabled = False
            rbBericht.Enabled = False
        ElseIf cbSprache.SelectedIndex = 3 Then
            ResourceEnding = "_CZ"
            AppSprache = ELanguage.lngCzech
            rbBerichtnachWallis.Enabled = False
            rbBericht.Enabled = False
        Else
            ResourceEnding = "_EN"
            AppSprache = ELanguage.lngEnglish
            rbBerichtnachWallis.Enabled = False
            rbBericht.Enabled = False

        End If
        ' The chosen language is also passed to AxisVM.
        AxisSettings.ProgramLanguage = AppSprache
        ' Texts are reloaded only when ComeFromTxtChange is False.
        If ComeFromTxtChange = False Then
            LoadTexts()
            WriteOffsetTextToRichTextBox()
        End If

    End Sub

    Private Function KontrolleEingabe() As List(Of String)
        On Error GoTo Err_Handler
        Dim LastfallTrue As Integer
        Dim i As Integer
        Dim Platzhalter As New List(Of String)

        ' Each check adds the label of the missing field. Text boxes are checked only for being
        ' empty, not for holding a valid number.
        If lbGeschosse.Items.Count <= 0 Then
            Platzhalter.Add(LblGeschosse.Text)
        End If
        If lbZ.Items.Count <= 0 Then
            Platzhalter.Add(lblZ.Text)
        End If

        If lbBWKlasse.SelectedIndex = -1 Then
            Platzhalter.Add(lblBWKlasse.Text)
        End If

        If tbTb.Text = "" Then
            Platzhalter.Add("Tb")
        End If
        If tbTc.Text = "" Then
            Platzhalter.Add("Tc")
        End If
        If tbTd.Text = "" Then
            Platzhalter.Add("Td")
        End If
        If tbS.Text = "" Then
            Platzhalter.Add("S")
        End If
        If tbagd.Text = "" Then
            Platzhalter.Add(rtbagd.Text)
        End If
        If tbGamma.Text = "" Then
            Platzhalter.Add(rtbgamma.Text)
        End If
        ' Only the inputs of the period method selected on TabControl2 are required; fields on the
        ' other tabs are ignored.
        If TabControl2.SelectedTab Is TabPageBen Then
            If tbTx_Benutzer.Text = "" Then
                Platzhalter.Add("Tx")
            End If
            If tbTy_Benutzer.Text = "" Then
                Platzhalter.Add("Ty")
            End If
        End If
        If TabControl2.SelectedTab Is TabPageSIA Then
            If lbCT.SelectedIndex = -1 Then
                Platzhalter.Add("T")
            End If
        End If
        If TabControl2.SelectedTab Is TabPageSIAAlt Then
            If tbUx.Text = "" Then
                Platzhalter.Add("Ux")
            End If
            If tbUy.Text = "" Then
                Platzhalter.Add("Uy")
            End If
        End If
        If TabControl2.SelectedTab Is TabPageSchwin Then
            ' Mode selections are required only when they are not chosen automatically.
            If cbSchwin.Checked = False Then
                If cbMx.SelectedIndex = -1 Then
                    Platzhalter.Add("Mx")
                End If
                If cbMy.SelectedIndex = -1 Then
                    Platzhalter.Add("My")
                End If
            End If
        End If

        ' Counts checked top-level nodes in the tree whose radio button is selected. A count of 0
        ' adds that radio button's caption as missing.
        If rbLastfaelle.Checked Then
            LastfallTrue = 0
            i = 0
            Do Until i = tvSLastfaelle.Nodes.Count

                tvn = tvSLastfaelle.Nodes.Item(i)

                If tvn.Checked = True Then
                    LastfallTrue = LastfallTrue + 1

                End If
                i = i + 1
            Loop
            If LastfallTrue = 0 Then
                Platzhalter.Add(rbLastfaelle.Text)
            End If

        End If

        ' Same count for the combination tree; the single-selection handlers keep the count at 0
        ' or 1.
        If rbLastkombi.Checked Then
            LastfallTrue = 0
            i = 0
            Do Until i = tvSLastkombi.Nodes.Count

                tvn = tvSLastkombi.Nodes.Item(i)

                If tvn.Checked = True Then
                    LastfallTrue = LastfallTrue + 1

                End If
                i = i + 1
            Loop
            If LastfallTrue = 0 Then
                Platzhalter.Add(rbLastkombi.Text)
            End If
        End If

        Return Platzhalter
Err_Handler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf &
              System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Function
#End Region

End Class
