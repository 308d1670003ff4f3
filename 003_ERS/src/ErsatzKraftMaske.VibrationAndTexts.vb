' Reads the linear vibration result cases of the AxisVM model into the case combo box and switches
' the vibration controls on or off to match, and separately reloads the form's captions and list
' texts from resources whose keys end in ResourceEnding. Schwingung is set True only when the case
' list was filled completely. In both methods any error shows a message box and then closes the
' form, so a failure leaves no half-set form open.
Imports System.Reflection
Imports AxisVM

Partial Public Class ErsatzKraftMaske
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

    Private Sub VibrationAnalysis()
        Dim combiIndex As Long
        Dim caseId As Long
1:
        ' Err.Erl in the handler returns the last numeric label passed, so the numbered labels
        ' show which step failed.
        On Error GoTo errexit
2:
3:
4:
        ' Unsaved changes must be saved first; if the user declines, the method exits and leaves
        ' the controls and Schwingung as they were.
        If AxisModel.NeedsSaving = ELongBoolean.lbTrue Then
            If MsgBox(My.Resources.ResourceManager.GetString("strSaveModel" & ResourceEnding), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                AxisModel.SaveToFile(AxisModel.FileName, ELongBoolean.lbTrue)
            Else
                Exit Sub
            End If
        End If

5:
        ' With no vibration result cases, the else branch disables the four vibration controls.
        If AxisResults.get_ResultCaseCount(EAnalysisType.atLinearVibration) > 0 Then
6:
            i = 1
7:
            ' The count is read again on every pass; the loop runs from 1 up to and including that
            ' count, so 3 cases give 3 passes.
            Do While i <= AxisResults.get_ResultCaseCount(EAnalysisType.atLinearVibration)
8:
                caseId = AxisResults.get_LoadCaseId(EAnalysisType.atLinearVibration, i, combiIndex)
                ' This return value means the case is a load combination. Its id is read again
                ' with get_LoadCombinationId and its name comes from AxisLoadCombinations, not
                ' AxisLoadCases.
                If caseId = -100003 Then
                    caseId = AxisResults.get_LoadCombinationId(EAnalysisType.atLinearVibration, i)
                    combiIndex = 1
                    ' A combination id of zero or less adds nothing and raises no error, unlike
                    ' the load-case branch below.
                    If caseId > 0 Then cbFall.Items.Add(AxisLoadCombinations.get_Name(caseId))
                Else
                    If caseId > 0 Then
10:
                        cbFall.Items.Add(AxisLoadCases.get_Name(caseId))
                    Else
                        ' A load-case id of zero or less stops loading. Names already added stay
                        ' in cbFall while every vibration control is disabled.
                        MsgBox("Error Loading: " & My.Resources.ResourceManager.GetString("Eigenschwingung" & ResourceEnding))
                        Schwingung = False

231:
                        cbFall.Enabled = False
241:
                        cbMx.Enabled = False
251:
                        cbMy.Enabled = False
261:
                        cbSchwin.Enabled = False
                        Exit Sub
                    End If
                End If

                caseId = -5

15:
                i = i + 1
16:
            Loop

17:
18:
            ' Throws if no name was added, for example when every combination id was zero or less;
            ' the handler then closes the form.
            cbFall.SelectedIndex = 0
19:
            Schwingung = True
            cbFall.Enabled = True
            cbMx.Enabled = True
            cbMy.Enabled = True
            cbSchwin.Enabled = True
            cbSchwin.Checked = True
20:
        Else
21:
22:
            Schwingung = False

23:
            cbFall.Enabled = False
24:
            cbMx.Enabled = False
25:
            cbMy.Enabled = False
26:
            cbSchwin.Enabled = False
        End If
        Exit Sub
errexit:
        MsgBox("Error: " & Err.Number & vbCrLf & _
               "Description: " & Err.Description & vbCrLf & _
               "Error Line: " & Err.Erl & vbCrLf & _
      Err.Source & vbCrLf & vbCrLf & _
      System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Captions are looked up by base key plus ResourceEnding, so changing ResourceEnding and
    ''' calling this again relabels the form.
    ''' </summary>
    Private Sub LoadTexts()
        On Error GoTo errexit
1:
        btnAddieren.Text = My.Resources.ResourceManager.GetString("Addieren" & ResourceEnding)
2:
        btnAbbrechen.Text = My.Resources.ResourceManager.GetString("Abbrechen" & ResourceEnding)
3:
        lblAnalyse.Text = My.Resources.ResourceManager.GetString("Analyse" & ResourceEnding)
4:
        lblBGKlasse.Text = My.Resources.ResourceManager.GetString("Baugrundklasse" & ResourceEnding)
5:
        lblBWKlasse.Text = My.Resources.ResourceManager.GetString("Bauwerksklasse" & ResourceEnding)
6:
        TabPageBen.Text = My.Resources.ResourceManager.GetString("Benutzerdefiniert" & ResourceEnding)
7:
        cbSchwin.Text = My.Resources.ResourceManager.GetString("Dominant" & ResourceEnding)
8:
        TabPageSchwin.Text = My.Resources.ResourceManager.GetString("Eigenschwingung" & ResourceEnding)
9:
        lblEinspannH.Text = My.Resources.ResourceManager.GetString("Einspannhorizont" & ResourceEnding)
10:
        TabPageEmpFunk.Text = My.Resources.ResourceManager.GetString("EmpirischeFormel" & ResourceEnding)
11:
        TabPage2.Text = My.Resources.ResourceManager.GetString("Erdbebenparameter" & ResourceEnding)
12:
        ' The window title is taken from the STR_PRG_ID key; the demo suffix is appended only at
        ' the end so it survives this assignment.
        Me.Text = My.Resources.ResourceManager.GetString(STR_PRG_ID & ResourceEnding)
13:
        lblFall.Text = My.Resources.ResourceManager.GetString("Fall" & ResourceEnding)
14:
        LblGeschosse.Text = My.Resources.ResourceManager.GetString("Geschosse" & ResourceEnding)
15:
        gbT.Text = My.Resources.ResourceManager.GetString("GrundschwingzeitT" & ResourceEnding)
16:
        lblLasten.Text = My.Resources.ResourceManager.GetString("Lasten" & ResourceEnding)
17:
        rbLastfaelle.Text = My.Resources.ResourceManager.GetString("Lastfälle" & ResourceEnding)
18:
        rbLastkombi.Text = My.Resources.ResourceManager.GetString("Lastfallkombinationen" & ResourceEnding)
19:
        btnLoschen.Text = My.Resources.ResourceManager.GetString("Löschen" & ResourceEnding)
20:
        TabPage1.Text = My.Resources.ResourceManager.GetString("Modellparameter" & ResourceEnding)
21:
        cbTPlateau.Text = My.Resources.ResourceManager.GetString("Plateauwert" & ResourceEnding)
22:
        TabPageSIAAlt.Text = My.Resources.ResourceManager.GetString("SIAAlternativ" & ResourceEnding)
23:
        TabPage3.Text = My.Resources.ResourceManager.GetString("StatischeLasten" & ResourceEnding)
24:
        lblTorsion.Text = My.Resources.ResourceManager.GetString("Torsionswirkung" & ResourceEnding)
26:
        rbDecken2.Text = My.Resources.ResourceManager.GetString("Verteilung_Gleich" & ResourceEnding)
27:
        rbDecken.Text = My.Resources.ResourceManager.GetString("Verteilung_Proportional" & ResourceEnding)
28:
        btnVonModell.Text = My.Resources.ResourceManager.GetString("VomModell" & ResourceEnding)
29:
        lblMx.Text = My.Resources.ResourceManager.GetString("xRichtung" & ResourceEnding)
30:
        lblMy.Text = My.Resources.ResourceManager.GetString("yRichtung" & ResourceEnding)
31:
        lblZErklaerung.Text = My.Resources.ResourceManager.GetString("Z_OG" & ResourceEnding)
        ' Clearing lbCT and cbSprache drops their selections, so both indices are saved here and
        ' restored after the lists are rebuilt.
        Dim index As Integer = lbCT.SelectedIndex
32:
        lbCT.Items.Clear()

33:
        lbCT.Items.Add(My.Resources.ResourceManager.GetString("CT1" & ResourceEnding))
34:
        lbCT.Items.Add(My.Resources.ResourceManager.GetString("CT2" & ResourceEnding))
35:
        lbCT.Items.Add(My.Resources.ResourceManager.GetString("CT3" & ResourceEnding))
36:
        Chart2.Titles.Item(0).Text = My.Resources.ResourceManager.GetString("EG" & ResourceEnding)
        Dim indexS As Integer = cbSprache.SelectedIndex
38:
        cbSprache.Items.Clear()
39:
        cbSprache.Items.Add("DE")
391:
        cbSprache.Items.Add("FR")
392:
        cbSprache.Items.Add("IT")
        cbSprache.Items.Add("CZ")
40:
        cbSprache.Items.Add("EN")
        TabBericht.Text = My.Resources.ResourceManager.GetString("Bericht" & ResourceEnding)
        rbKeinBericht.Text = My.Resources.ResourceManager.GetString("KeinBericht" & ResourceEnding)
        rbBerichtnachWallis.Text = My.Resources.ResourceManager.GetString("ErdWallis" & ResourceEnding)
        rbBericht.Text = My.Resources.ResourceManager.GetString("Erd" & ResourceEnding)
        lblNorm.Text = My.Resources.ResourceManager.GetString("lblNorm" & ResourceEnding)
        ' This overrides the SIAAlternativ caption set above. Only Norm "SIA" keeps it; any other
        ' value uses the EC_Alt text.
        If Norm = "SIA" Then
            TabPageSIAAlt.Text = My.Resources.ResourceManager.GetString("SIAAlternativ" & ResourceEnding)
        Else
            TabPageSIAAlt.Text = My.Resources.ResourceManager.GetString("EC_Alt" & ResourceEnding)
        End If

        ' ComeFromTxtChange is True only while the saved indices are set back. A saved index must
        ' fit the rebuilt lists of 3 and 5 entries; -1 simply clears the selection.
        ComeFromTxtChange = True
        lbCT.SelectedIndex = index
        cbSprache.SelectedIndex = indexS
        ComeFromTxtChange = False
        ' This assumes cbNorm already holds at least three items; only entries 1 and 2 are
        ' retranslated and entry 0 is left as is.
        cbNorm.Items.Item(1) = My.Resources.ResourceManager.GetString("EU_typ1" & ResourceEnding)
        cbNorm.Items.Item(2) = My.Resources.ResourceManager.GetString("EU_typ2" & ResourceEnding)

        ' Appended after the title is built, so each call to this method adds the suffix exactly
        ' once.
        If DemoVersion Then
            Me.Text &= " DEMOVERSION"
        End If
        Exit Sub
errexit:
        MsgBox("Error: " & Err.Number & vbCrLf & _
      "Description: " & Err.Description & vbCrLf & _
      "Error Line: " & Err.Erl & vbCrLf & _
      Err.Source & vbCrLf & vbCrLf & _
      System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

End Class
