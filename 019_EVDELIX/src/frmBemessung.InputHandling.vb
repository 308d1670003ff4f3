' Handles input on the design form: it finds required fields that are still empty, collects AxisVM
' section resultants into one indexed dictionary, and reacts to edits by copying design forces,
' redrawing the force chart and running the calculation. SomethingChanged and TBLostFocus share
' Timer1, TimeLapse and the ChangeFromUser flag. Both call SearchForEmptyControls and press btnGo
' only when it returns an empty string, so a calculation starts only once all required input is
' present. The radio-button handlers switch the foundation group boxes on or off and mark the
' foundation cell of this form's row in the owner form's grid.
Partial Public Class frmBemessung
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region


#Region "Functions"

    ''' <summary>
    ''' Sucht nach Controls, welche nicht ausgefüllt sind
    ''' </summary>
    ''' <returns>Mitteilung, welche Eingabefelder nicht ausgefüllt sind</returns>
    Private Function SearchForEmptyControls() As String

        ' A runtime error, such as reading the Tag of a TextBox that has none, jumps to
        ' ErrorHandler. The function then returns Nothing instead of a message.
        On Error GoTo ErrorHandler

        ' Each missing entry is added behind a vbNewLine, so a non-empty result always starts with
        ' a line break.
        Dim resultstring As String = ""

        Dim allControls = GetAllControls(Me.Controls)

1:      For Each ctn As Control In allControls
2:          If TypeOf ctn Is TextBox Then
                ' Unnamed TextBoxes are skipped, and only enabled, empty ones are reported by
                ' their Tag text. A disabled input never blocks the calculation.
                If ctn.Name <> "" Then
3:                  If ctn.Text = "" And ctn.Enabled = True Then
4:                      resultstring &= vbNewLine & ctn.Tag.ToString
41:
                    End If
                End If
            End If
        Next

        ' Every cell that is not read-only and has an empty value adds the storey cell plus the
        ' column header. For example, storey " X" and header "Md" add " X Md".
        If dgElastisch.Rows.Count > 0 Then
5:          For Each row As DataGridViewRow In dgElastisch.Rows
6:              For Each cell As DataGridViewCell In row.Cells
7:                  If Not cell.ReadOnly And String.IsNullOrEmpty(cell.Value) Then
8:                      resultstring &= vbNewLine.ToString & row.Cells("clGeschoss").Value & " " & dgElastisch.Columns(cell.ColumnIndex).HeaderText
9:
                    End If
                Next
            Next
        Else
            ' An empty grid adds only the localized hint text.
            resultstring &= vbNewLine & My.Resources.ResourceManager.GetString("hinwTabElas" & ResourceEnding)
        End If

        ' If the hint is the only content, an empty grid alone does not count as missing input.
        ' All boxes filled and no rows gives "", but one empty box as well returns both the box's
        ' Tag and the hint.
        If resultstring = vbNewLine & My.Resources.ResourceManager.GetString("hinwTabElas" & ResourceEnding) Then
            Return ""
        Else
            Return resultstring
        End If

        Exit Function

ErrorHandler:
        ' Err.Erl reports the last numeric label passed, which is what the labels in the loop
        ' bodies are for.
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
        ' Closing the form after the message means the caller's flow continues against a closing
        ' form.
        Me.Close()
        Exit Function

    End Function

    ''' <summary>
    ''' Gibt ein Dictionary mit allen Kraftzuständen zurück
    ''' </summary>
    Public Function GetDomainLoadsforLoadCasesandCombinations(DomainSectionID1 As Integer) As Dictionary(Of Integer, AxisVM.RSectionSegmentIntegratedResultant)

        ' The return value is first assigned near the end, so any error makes the function return
        ' Nothing.
        On Error GoTo ErrorHandler

        ' The keys run contiguously: 1 to nLC for load cases, then nLC+1 to nLC+nComb for
        ' combinations, then six critical entries for N min, N max, M min, M max, Q min and Q max.
        ' For example, with 3 cases and 2 combinations the keys are cases 1–3, combinations 4–5
        ' and critical results 6–11.
        Dim resultDiction As New Dictionary(Of Integer, AxisVM.RSectionSegmentIntegratedResultant)
        ' One variable is reused as the output argument of every query, and each call overwrites
        ' it.
        Dim SegmentIntegratedResultantLC1 As AxisVM.RSectionSegmentIntegratedResultant

6:      ClassAxisVMVariables.AxisModel.Refresh()
        'Lastfälle
7:
        ' This local err hides the VB Err object inside this function, which is why the handler
        ' below writes Microsoft.VisualBasic.Err in full.
        Dim err As Long
8:      For i As Integer = 1 To ClassAxisVMVariables.AxisLoadCases.Count
66:         err = ClassAxisVMVariables.AxisSections.GetSegmentChainIntegratedResultantByLoadCaseId(DomainSectionID1, 1, i, 1, AxisVM.EAnalysisType.atLinearStatic, SegmentIntegratedResultantLC1)
            ' A negative return code stores Nothing under this key rather than skipping it, which
            ' keeps the key sequence intact. Readers of the dictionary must test for Nothing.
            If err < 0 Then SegmentIntegratedResultantLC1 = Nothing
86:         resultDiction.Add(i, SegmentIntegratedResultantLC1)
87:
        Next

        ' These arrays only receive extra output from the critical queries, and each call
        ' overwrites them. Only the resultant itself is kept.
        Dim ppSectionExtrema As Array = Nothing
        Dim ppSectionFailures As Array = Nothing
        Dim pnDimension As Integer = 1
        Dim pbClosed As Boolean = False

        'lastkombis
163:
164:    For i As Integer = 1 To ClassAxisVMVariables.AxisLoadCombinations.Count
165:        err = ClassAxisVMVariables.AxisSections.GetSegmentChainIntegratedResultantByLoadCombinationId(DomainSectionID1, 1, i, 1, AxisVM.EAnalysisType.atLinearStatic, SegmentIntegratedResultantLC1)
            If err < 0 Then SegmentIntegratedResultantLC1 = Nothing
            ' The key is offset by the load case count so that combinations follow directly after
            ' the cases.
            resultDiction.Add(ClassAxisVMVariables.AxisLoadCases.Count + i, SegmentIntegratedResultantLC1)
176:
        Next
177:

        'Ausnutzungen
        Dim ComType As AxisVM.ECombinationType
178:    err = ClassAxisVMVariables.AxisSections.GetCriticalSegmentChainIntegratedResultant(DomainSectionID1, 1, AxisVM.ECombinationType.ctSLS1, AxisVM.EMinMaxType.mtMin, AxisVM.EAnalysisType.atLinearStatic, AxisVM.ESectionSegmentChainIntegratedResultant.sscir_N, SegmentIntegratedResultantLC1, ComType, ppSectionExtrema, ppSectionFailures)
        ' This is the first of six critical SLS1 queries: the minimum of N, stored at nLC+nComb+1.
        ' ComType receives the governing combination type but is not stored.
        If err < 0 Then SegmentIntegratedResultantLC1 = Nothing
        resultDiction.Add(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 1, SegmentIntegratedResultantLC1)
        err = ClassAxisVMVariables.AxisSections.GetCriticalSegmentChainIntegratedResultant(DomainSectionID1, 1, AxisVM.ECombinationType.ctSLS1, AxisVM.EMinMaxType.mtMax, AxisVM.EAnalysisType.atLinearStatic, AxisVM.ESectionSegmentChainIntegratedResultant.sscir_N, SegmentIntegratedResultantLC1, ComType, ppSectionExtrema, ppSectionFailures)
        If err < 0 Then SegmentIntegratedResultantLC1 = Nothing
        resultDiction.Add(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 2, SegmentIntegratedResultantLC1)
        ' The same pair of min/max queries is repeated for M, stored at offsets 3 and 4.
        err = ClassAxisVMVariables.AxisSections.GetCriticalSegmentChainIntegratedResultant(DomainSectionID1, 1, AxisVM.ECombinationType.ctSLS1, AxisVM.EMinMaxType.mtMin, AxisVM.EAnalysisType.atLinearStatic, AxisVM.ESectionSegmentChainIntegratedResultant.sscir_M, SegmentIntegratedResultantLC1, ComType, ppSectionExtrema, ppSectionFailures)
        If err < 0 Then SegmentIntegratedResultantLC1 = Nothing
        resultDiction.Add(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 3, SegmentIntegratedResultantLC1)
        err = ClassAxisVMVariables.AxisSections.GetCriticalSegmentChainIntegratedResultant(DomainSectionID1, 1, AxisVM.ECombinationType.ctSLS1, AxisVM.EMinMaxType.mtMax, AxisVM.EAnalysisType.atLinearStatic, AxisVM.ESectionSegmentChainIntegratedResultant.sscir_M, SegmentIntegratedResultantLC1, ComType, ppSectionExtrema, ppSectionFailures)
        If err < 0 Then SegmentIntegratedResultantLC1 = Nothing
        resultDiction.Add(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 4, SegmentIntegratedResultantLC1)

        ' The last pair covers Q at offsets 5 and 6.
        err = ClassAxisVMVariables.AxisSections.GetCriticalSegmentChainIntegratedResultant(DomainSectionID1, 1, AxisVM.ECombinationType.ctSLS1, AxisVM.EMinMaxType.mtMin, AxisVM.EAnalysisType.atLinearStatic, AxisVM.ESectionSegmentChainIntegratedResultant.sscir_Q, SegmentIntegratedResultantLC1, ComType, ppSectionExtrema, ppSectionFailures)
        If err < 0 Then SegmentIntegratedResultantLC1 = Nothing
        resultDiction.Add(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 5, SegmentIntegratedResultantLC1)
        err = ClassAxisVMVariables.AxisSections.GetCriticalSegmentChainIntegratedResultant(DomainSectionID1, 1, AxisVM.ECombinationType.ctSLS1, AxisVM.EMinMaxType.mtMax, AxisVM.EAnalysisType.atLinearStatic, AxisVM.ESectionSegmentChainIntegratedResultant.sscir_Q, SegmentIntegratedResultantLC1, ComType, ppSectionExtrema, ppSectionFailures)
        If err < 0 Then SegmentIntegratedResultantLC1 = Nothing
        resultDiction.Add(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 6, SegmentIntegratedResultantLC1)

        ' Assigning to the function name sets the return value. Clearing the local afterwards
        ' drops only that reference, not the returned dictionary.
        GetDomainLoadsforLoadCasesandCombinations = resultDiction

        resultDiction = Nothing

        Exit Function

ErrorHandler:
        MsgBox("Error: " & Microsoft.VisualBasic.Err.Number & vbNewLine & "Description: " & Microsoft.VisualBasic.Err.Description & vbNewLine & "Error Line: " & Microsoft.VisualBasic.Err.Erl & vbNewLine & Microsoft.VisualBasic.Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
        Exit Function

    End Function

#End Region


#Region "Subs"

    ''' <summary>
    ''' Wird aufgerufen wenn sich etwas ändert
    ''' </summary>
    Private Sub SomethingChanged(sender As Object, e As EventArgs)

        ' The timer is restarted on every change. This method does not advance TimeLapse itself;
        ' it only reads and resets it.
        Timer1.Start()

        ' Nothing is processed until TimeLapse exceeds 3. Earlier changes only keep the timer
        ' running.
        If TimeLapse > 3 Then

            If ChangeFromUser Then

                ' Only when all three design fields are non-empty and not a lone minus sign, as
                ' while a negative number is being typed, is CDbl applied.
                If sender Is tb_Md Or sender Is tb_Nd Or sender Is tb_Vd Then

                    If tb_Md.Text <> "" And tb_Vd.Text <> "" And tb_Nd.Text <> "" And tb_Md.Text <> "-" And tb_Vd.Text <> "-" And tb_Nd.Text <> "-" Then

                        ' Md and Vd are stored as absolute values and Nd with its sign flipped.
                        ' For example, Nd "-250" gives 250 and Md "-40" gives 40.
                        If ClassAxisVMVariables.bolEVDELIX Then
                            tb_MdEG.Text = tb_Md.Text
                            tb_VdEG.Text = tb_Vd.Text
                            Md = Math.Abs(CDbl(tb_Md.Text))
                            Nd = CDbl(tb_Nd.Text) * -1
                            Vd = Math.Abs(CDbl(tb_Vd.Text))
                        Else
                            ' The grid row whose storey cell equals a space plus the localized
                            ' resource text supplies the values, written here into Md_el, Nd_el
                            ' and Vd_el.
                            For Each row As DataGridViewRow In dgElastisch.Rows
                                If row.Cells("clGeschoss").Value = " " & My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) Then
                                    tb_MdEG.Text = row.Cells("clMd").Value
                                    tb_VdEG.Text = row.Cells("clVd").Value
                                    Md_el = Math.Abs(CDbl(row.Cells("clMd").Value))
                                    Nd_el = CDbl(row.Cells("clNd").Value) * -1
                                    Vd_el = Math.Abs(CDbl(row.Cells("clVd").Value))
                                End If
                            Next
                        End If

                        UpdateChartKraefte()
                    End If
                ElseIf sender Is dgElastisch Then
                    ' The chart is redrawn only when CheckColumnForEmpty returns False for all
                    ' three force columns.
                    If Not CheckColumnForEmpty(clMd) And Not CheckColumnForEmpty(clVd) And Not CheckColumnForEmpty(clNd) Then
                        UpdateChartKraefte()
                    End If
                End If


                If SearchForEmptyControls() = "" Then
                    btnGo.PerformClick()
                Else
                    ' Leaving here skips the reset below, so Timer1 keeps running and TimeLapse
                    ' keeps its value until the input is complete.
                    Exit Sub
                End If

            End If

            Timer1.Stop()
            TimeLapse = 0

        End If

    End Sub

    ''' <summary>
    ''' Wird aufgerufen wenn die Textbox verlassen wird
    ''' </summary>
    Private Sub TBLostFocus(sender As Object, e As EventArgs)

        ' This mirrors SomethingChanged without the TimeLapse gate. The grid branch here writes
        ' Md, Nd and Vd, not the _el fields.
        If ChangeFromUser Then

            If sender Is tb_Md Or sender Is tb_Nd Or sender Is tb_Vd Then

                If tb_Md.Text <> "" And tb_Vd.Text <> "" And tb_Nd.Text <> "" And tb_Md.Text <> "-" And tb_Vd.Text <> "-" And tb_Nd.Text <> "-" Then

                    If ClassAxisVMVariables.bolEVDELIX Then
                        tb_MdEG.Text = tb_Md.Text
                        tb_VdEG.Text = tb_Vd.Text
                        Md = Math.Abs(CDbl(tb_Md.Text))
                        Nd = CDbl(tb_Nd.Text) * -1
                        Vd = Math.Abs(CDbl(tb_Vd.Text))
                    Else
                        For Each row As DataGridViewRow In dgElastisch.Rows
                            If row.Cells("clGeschoss").Value = " " & My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) Then
                                tb_MdEG.Text = row.Cells("clMd").Value
                                tb_VdEG.Text = row.Cells("clVd").Value
                                Md = Math.Abs(CDbl(row.Cells("clMd").Value))
                                Nd = CDbl(row.Cells("clNd").Value) * -1
                                Vd = Math.Abs(CDbl(row.Cells("clVd").Value))
                            End If
                        Next
                    End If

                    UpdateChartKraefte()
                End If
            ElseIf sender Is dgElastisch Then
                If Not CheckColumnForEmpty(clMd) And Not CheckColumnForEmpty(clVd) And Not CheckColumnForEmpty(clNd) Then
                    UpdateChartKraefte()
                End If
            End If

            If SearchForEmptyControls() = "" Then
                btnGo.PerformClick()
            Else
                ' Missing input exits before the timer is stopped and TimeLapse is reset.
                Exit Sub
            End If

        End If

        ' When the change did not come from the user, the timer is still stopped and TimeLapse
        ' cleared.
        Timer1.Stop()
        TimeLapse = 0


    End Sub

    ''' <summary>
    ''' Wird aufgerufen wenn der radiobutton gecheckt wird. Setzt auch das datagridview aktiv oder nicht aktiv
    ''' </summary>
    Private Sub rb_Ausschalten_CheckedChanged(sender As Object, e As EventArgs) Handles rb_Ausschalten.Click

        ' dgWand ends up as the last DataGridView found among the owner's controls. Me.Owner must
        ' be set, because this handler has no error trap.
        Dim dgWand As DataGridView = Nothing

        Dim allControls = GetAllControls(Me.Owner.Controls)

        For Each ctn As Control In allControls
            If TypeOf ctn Is DataGridView Then
                dgWand = ctn
            End If
        Next

        If rb_Ausschalten.Checked Then
            ' Me.Tag holds a 1-based row number, so a Tag of 3 addresses row index 2. The
            ' foundation cell is greyed out and gets the grey image.
            dgWand.Item(dgWand.Columns("clFoundation").Index, Me.Tag - 1).Style.BackColor = Color.LightGray
            dgWand.Item(dgWand.Columns("clFoundation").Index, Me.Tag - 1).Style.ForeColor = Color.LightGray
            dgWand.Item(dgWand.Columns("clFoundation").Index, Me.Tag - 1).Value = My.Resources.Bild_Grau_Hintergrung
            ' The cell is made read-only in both branches, so the user can never edit it directly.
            dgWand.Item(dgWand.Columns("clFoundation").Index, Me.Tag - 1).ReadOnly = True
            ' This flag records that the foundation design is switched off, and the four
            ' foundation group boxes are disabled with it.
            blWandfundationBem = False

            gbParameterF.Enabled = False
            gbFBiege.Enabled = False
            gbFSchnitt.Enabled = False
            gbFSchub.Enabled = False
        Else
            dgWand.Item(dgWand.Columns("clFoundation").Index, Me.Tag - 1).Style.BackColor = Color.White
            dgWand.Item(dgWand.Columns("clFoundation").Index, Me.Tag - 1).Style.ForeColor = Color.White
            ' Switching back restores the white image and colours on the same cell and re-enables
            ' the foundation inputs.
            dgWand.Item(dgWand.Columns("clFoundation").Index, Me.Tag - 1).Value = My.Resources.white_backgroung
            dgWand.Item(dgWand.Columns("clFoundation").Index, Me.Tag - 1).ReadOnly = True
            blWandfundationBem = True

            gbParameterF.Enabled = True
            gbFBiege.Enabled = True
            gbFSchnitt.Enabled = True
            gbFSchub.Enabled = True
        End If

    End Sub

    Private Sub rb_selber_CheckedChanged(sender As Object, e As EventArgs) Handles rb_selber.Click
        ' This handler only enables the foundation inputs. Switching them off is left to
        ' rb_Ausschalten, which also updates the owner's grid cell.
        If rb_selber.Checked Then
            blWandfundationBem = True

            gbParameterF.Enabled = True
            gbFBiege.Enabled = True
            gbFSchnitt.Enabled = True
            gbFSchub.Enabled = True
        End If

    End Sub

#End Region

End Class
