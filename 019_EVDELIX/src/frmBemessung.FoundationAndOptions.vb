' Runs the design form's foundation-wall pick and its option controls against a live AxisVM model.
' Picking runs from the radio-button handler: the already known domains are preselected, the user
' picks a wall in AxisVM, the form reads that wall's thickness, length and height, and it writes a
' segment section along the wall's lowest edge. It then fetches that section's loads into
' DomainLoadsAllLoadCases and, in EVDELIX mode, proposes bars and spacing from the design moment.
' The other handlers keep dependent inputs in step: ductility with q, warning colours for kc and
' the diagonal angle, and the load list with the chosen load type.
Imports Welravik.Apps.Core
Imports System.Windows.Forms.DataVisualization.Charting
Imports AxisVM

Partial Public Class frmBemessung
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Wired to Click rather than CheckedChanged, so every click on the already checked button
    ''' starts a new wall pick.
    ''' </summary>
    Private Sub rb_vonAxis_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_vonAxis.Click
        'Wand auf AxisVM auswählen
        Dim axisId As Integer
        Dim blSelection As Boolean
        Dim WallParameter As RSurfaceAttr
        Dim szWalls As Array
        Dim WallContourLines As Array, dWallZPar() As Double, dWallXPar() As Double, dWallYPar() As Double
        Dim i, k As Integer
        Dim varKnot As RPoint3d
        Dim KnotFromWall As RPoint3d
        Dim SectionID As Integer, sectemp As RSection, blsecEx As Boolean
        Dim sectionItem As RSection
        Dim SectionLists As List(Of Long)
        Dim SheetKnots() As RPoint3d
        Dim dAsminF As Double
        Dim dasumin As Double


        If rb_vonAxis.Checked = True Then
            ClassAxisVMVariables.AxisApp.Visible = ELongBoolean.lbFalse
            ClassAxisVMVariables.AxisModel.FitInView()

            ' Cleared here and never set back in this method.
            ChangeFromUser = False

            If rb_vonAxis.Checked = True Then
                blWandfundationBem = True
                gbParameterF.Enabled = True
                gbFBiege.Enabled = True
                gbFSchnitt.Enabled = True
                gbFSchub.Enabled = True


            End If


            ' From here on, any runtime error jumps to out, which shows the message and closes the
            ' form.
            On Error GoTo out


            ' Preselecting the known domains lets the count test after the pick tell whether the
            ' user added at least one more element.
            For Each domId As Integer In DomainListFromWall
                ClassAxisVMVariables.AxisDomains.set_Selected(domId, True)

            Next domId


            ClassAxisVMVariables.AxisModel.Refresh()

1:          blSelection = ClassAxisVMVariables.AxisModel.StartSelection("Wählen Sie die Wandfundament aus", False, ChrW(17))
2:          Me.Hide()
            ' The form stays hidden while AxisVM runs the interactive pick, and the loop below
            ' pumps messages until AxisVM reports that picking is over.
            ClassAxisVMVariables.AxisApp.BringToFront()
            'Wand auf Axis auswählen
3:          Do Until ClassAxisVMVariables.AxisModel.SelectionProcessing = ELongBoolean.lbFalse
5:              Application.DoEvents()
6:
            Loop

            ' Only a selection larger than the preselected set counts as a pick; otherwise the
            ' Else branch just shows the form again.
            If ClassAxisVMVariables.AxisDomains.SelCount > DomainListFromWall.Count Then
                'Wand auswählen
                'Selektierte Elemente wieder löschen
                For Each domId As Integer In DomainListFromWall
                    ' Removing the preselected domains leaves only the newly picked walls, which
                    ' GetSelectedWallIds then returns; element 1 of that array becomes the
                    ' foundation wall.
                    ClassAxisVMVariables.AxisDomains.set_Selected(domId, False)

                Next

                ClassAxisVMVariables.AxisModel.Refresh()

                szWalls = Nothing

                'Wand Index auslesen
7:              axisId = ClassAxisVMVariables.AxisDomains.GetSelectedWallIds(szWalls)

8:              intFundamentWallIndex = szWalls(1)

                lblDomainIDF.Text = CStr(intFundamentWallIndex)


81:             ClassAxisVMVariables.AxisDomains.SelectAllWalls(False)

                Me.Show()
                Me.Focus()
                Me.BringToFront()
                ' Switching TopMost on and off again brings the form to the front without leaving
                ' it on top for good.
                Me.TopMost = True
                Me.TopMost = False

                If cbAxisZeigen.Checked = True Then
                    ClassAxisVMVariables.AxisApp.Visible = ELongBoolean.lbTrue
                    ClassAxisVMVariables.AxisApp.BringToFront()
                    Me.BringToFront()

                Else
                    ClassAxisVMVariables.AxisApp.Visible = ELongBoolean.lbFalse

                End If


                'Parameter auslesen
9:              ClassAxisVMVariables.AxisDomains.Item(intFundamentWallIndex).GetSurfaceAttr(WallParameter)

10:             tb_bwUG.Text = FormatNumber(WallParameter.Thickness)


                'Richtung ermitteln
11:             WallContourLines = ClassAxisVMVariables.AxisDomains.Item(intFundamentWallIndex).ContourLines
                ' The three coordinate arrays are sized from the contour array's upper bound and
                ' filled through the counter i, which starts at 0.
                ReDim dWallXPar(UBound(WallContourLines, 1) - 1)
                ReDim dWallYPar(UBound(WallContourLines, 1) - 1)
                ReDim dWallZPar(UBound(WallContourLines, 1) - 1)

                SheetKnots = Nothing
                ' SheetKnots comes back filled through the call; its first two points are the ends
                ' of the section, and both are lifted by 0.15 in z before use.
                SectionLists = FindLowestLines(WallContourLines, SheetKnots)
                SheetKnots(0).z = SheetKnots(0).z + 0.15
                SheetKnots(1).z = SheetKnots(1).z + 0.15

12:             For Each AxisLineID As Integer In WallContourLines
                    ClassAxisVMVariables.AxisNodes.GetNodeCoord(ClassAxisVMVariables.AxisLines(AxisLineID).StartNode, varKnot)
                    dWallXPar(i) = varKnot.x
                    dWallYPar(i) = varKnot.y
                    dWallZPar(i) = varKnot.z
                    i = i + 1
                Next

13:             If dWallXPar.Max = dWallXPar.Min Then
                    tb_lwUG.Text = FormatNumber(dWallYPar.Max - dWallYPar.Min, 2)
                Else
                    If dWallYPar.Max = dWallYPar.Min Then
                        tb_lwUG.Text = FormatNumber(dWallXPar.Max - dWallXPar.Min, 2)

                    Else
                        'Wand nicht axial
                        tb_lwUG.Text = FormatNumber(Math.Sqrt((dWallXPar.Max - dWallXPar.Min) ^ 2 + (dWallYPar.Max - dWallYPar.Min) ^ 2), 2)

                    End If

                End If

14:             tb_hUG.Text = FormatNumber(dWallZPar.Max - dWallZPar.Min, 2)

                sectemp.SectionType = ESectionType.stSegment

15:             sectemp.DisplayMode = ESectionDisplayMode.sdmResultant
                sectemp.InAllResultBlocks = ELongBoolean.lbTrue
                sectemp.ForAllResultComponents = ELongBoolean.lbTrue

                ' The name joins a resource text, the form's Tag and the storey id; the search
                ' below looks sections up by this name, so picking again overwrites the existing
                ' section instead of adding one.
                sectemp.Name = My.Resources.ResourceManager.GetString("txtWand" & ResourceEnding) & " " & Me.Tag & " - " & ClassAxisVMVariables.AxisDomains.Item(intFundamentWallIndex).StoreyId
                sectemp.DiagInPlane = ELongBoolean.lbTrue

                sectemp.Visible = ELongBoolean.lbTrue

                KnotFromWall = SheetKnots(1)
                ' The segment runs from the second lowest-edge point to the first, and its normal
                ' is the global z axis.
                sectemp.P = KnotFromWall

                KnotFromWall = SheetKnots(0)
                sectemp.SegmentEndP = KnotFromWall

                Dim SectionNormal As RPoint3d



                SectionNormal.x = 0
                SectionNormal.y = 0
                SectionNormal.z = 1

                sectemp.N = SectionNormal

                sectemp.L = 1
18:             sectemp.R = 1

                sectemp.DiagOnBothSide = False

                ClassAxisVMVariables.AxisApp.Visible = ELongBoolean.lbTrue

                ' Sections are 1-based here. A match by name is overwritten in place and keeps its
                ' index; otherwise Add returns the new index.
                ClassAxisVMVariables.AxisModel.BeginUpdate()
                blsecEx = False
                For k = 1 To ClassAxisVMVariables.AxisSections.Count
                    ClassAxisVMVariables.AxisSections.GetItem(k, sectionItem)
                    If sectionItem.Name = sectemp.Name Then
                        ClassAxisVMVariables.AxisSections.SetItem(k, sectemp)
                        blsecEx = True
20:                     SectionID = k
                        Exit For
                    End If
                Next k


                If blsecEx = False Then
                    SectionID = ClassAxisVMVariables.AxisSections.Add(sectemp)
                End If


                ClassAxisVMVariables.AxisModel.EndUpdate()

                lblSecIDF1.Text = CStr(SectionID)
                ClassAxisVMVariables.AxisModel.Refresh()

                ' The loads read through the new section are stored under the wall index, and the
                ' selected load's N is shown as the design axial force.
                DomainLoadsAllLoadCases.Add(intFundamentWallIndex, GetDomainLoadsforLoadCasesandCombinations(SectionID))
                ClassAxisVMVariables.AxisApp.Visible = ELongBoolean.lbFalse



25:             tb_NdUG.Text = FormatNumber(DomainLoadsAllLoadCases(intFundamentWallIndex)(SelectedLoad).N, 2)


26:             If ClassAxisVMVariables.bolEVDELIX = True Then

27:                 If tb_MdEG.Text = "" Or tb_lwUG.Text = "" Or tb_fsd.Text = "" Then Exit Sub

                    ' Empty or zero moment, length or steel strength ends here without a proposal,
                    ' so the length and strength are never zero in the division below.
                    If CDbl(tb_MdEG.Text) = 0 Or CDbl(tb_lwUG.Text) = 0 Or CDbl(tb_fsd.Text) = 0 Then Exit Sub

28:                 dasumin = (CDbl(tb_MdEG.Text) * 10 ^ 6) / (0.81 * (CDbl(tb_lwUG.Text) * 1000) * CDbl(tb_fsd.Text))

                    ' Keys are bar areas computed as pi·d²/4·n for every diameter and count pair,
                    ' and the sorted dictionary keeps them in ascending order.
                    Dim asdict As New SortedDictionary(Of Double, AsInfo)
                    Dim diamlist As Integer() = {10, 12, 14, 16, 18, 20, 22, 26, 28, 30}
                    Dim nlist As Integer() = {2, 4, 6, 8, 10, 12, 14}


29:                 For Each diam As Integer In diamlist
30:                     For Each barCount As Integer In nlist
                            Dim asInfoItem As New AsInfo

31:                         asInfoItem.AsMin = Math.PI * diam ^ 2 / 4 * barCount

                            ' Pairs with equal d²·n, such as 10 with 8 bars and 20 with 2 bars,
                            ' give equal areas in exact arithmetic. When the keys match, the entry
                            ' keeps the first pair in n and diam, stores the current pair in n2
                            ' and diam2 and is flagged as repeated.
                            If asdict.ContainsKey(asInfoItem.AsMin) Then

32:                             asInfoItem.n = asdict(asInfoItem.AsMin).n

                                asInfoItem.diam = asdict(asInfoItem.AsMin).diam

33:                             asInfoItem.AsMin = asdict(asInfoItem.AsMin).AsMin

                                asInfoItem.n2 = barCount

34:                             asInfoItem.diam2 = diam
                                asInfoItem.repeated = True

                                asdict.Remove(asInfoItem.AsMin)

35:                             asdict.Add(asInfoItem.AsMin, asInfoItem)


                            Else
                                ' The first pair that reaches a given area owns the entry.
                                asInfoItem.n = barCount

36:                             asInfoItem.diam = diam
                                asInfoItem.repeated = False

37:                             asdict.Add(asInfoItem.AsMin, asInfoItem)

                            End If
                            asInfoItem = Nothing
                        Next
                    Next

38:                 Dim currentval As Double = Double.MaxValue
39:                 Dim Asrequired As Double = dasumin


                    ' This picks the area closest to the required one, whether above or below it;
                    ' on a tie the strict comparison keeps the smaller key. Example: moment 100,
                    ' length 5 and strength 435 give 1e8/(0.81·5000·435) ≈ 56.76, and the nearest
                    ' key is 157.08 (diameter 10, 2 bars).
                    For i = 0 To asdict.Keys.Count - 1
                        If Math.Abs(Asrequired - asdict.Keys(i)) < currentval Then

40:                         currentval = Math.Abs(Asrequired - asdict.Keys(i))

                            dAsminF = asdict.Keys(i)
                        End If
                    Next i

                    If asdict.ContainsKey(dAsminF) Then

41:                     Dim bestInfo As AsInfo = asdict(dAsminF)

42:                     tb_nrF.Text = CStr(bestInfo.n / 2)

43:                     tb_drF.Text = CStr(bestInfo.diam)
44:                     tb_dwF.Text = CStr(bestInfo.diam)

45:                     Dim A1 As Double = (Math.Max(0.3, CDbl(tb_lwUG.Text) / 10) - 0.05) * (1000 / (bestInfo.n / 2 - 0.5))
46:                     Dim sw2 As Double = (Math.Min(0.2 * CDbl(tb_lwUG.Text), 4 * CDbl(tb_bwUG.Text)) - 0.05) * (1000 / (bestInfo.n / 2 - 0.5))
47:                     tb_srF.Text = CStr(Math.Min(250, Fix(Math.Max(sw2, A1))))
                        ' Each spacing is the larger of two widths divided by (n/2 − 0.5),
                        ' truncated and capped at 250. With n=2, length 5 and thickness 0.3: A1 =
                        ' (0.5−0.05)·2000 = 900 and sw2 = (min(1.0, 1.2)−0.05)·2000 = 1900, so the
                        ' result is min(250, 1900) = 250.
                        tb_swF.Text = CStr(Math.Min(250, Fix(Math.Max(sw2, A1))))


                    Else
                        ' Fixed layout used when the chosen area is not found among the keys.
                        tb_nrF.Text = "4"
                        tb_drF.Text = "10"
                        tb_dwF.Text = "10"
                        tb_srF.Text = "250"
                        tb_swF.Text = "250"
                    End If
                    asdict = Nothing
                Else
                    ' This is the same default layout, used when the EVDELIX mode is off.
                    tb_nrF.Text = "4"
                    tb_drF.Text = "10"
                    tb_dwF.Text = "10"
                    tb_srF.Text = "250"
                    tb_swF.Text = "250"
                End If

            Else
                ' No extra wall was picked, so the form returns with no values changed.
                Me.Show()
                Me.Focus()
                Me.BringToFront()
                Me.TopMost = True
                Me.TopMost = False

            End If
        End If

        ' Stops the normal path before it reaches the error handler.
        Exit Sub

out:
        ' Err.Erl reports the last numeric label passed, which places the failure inside the body.
        MsgBox("Error: " & Err.Number & vbCrLf & _
   "Description: " & Err.Description & vbCrLf & _
   "Error Line: " & Err.Erl & vbCrLf & _
   Err.Source & vbCrLf & vbCrLf & _
   System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Only indices 0 and 1 fill the field, with Tx or Ty; any other index leaves the text as it
    ''' is.
    ''' </summary>
    Private Sub cbT1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbT1.SelectedIndexChanged

        If cbT1.SelectedIndex = 0 Then
            tb_T1.Text = FormatNumber(Tx, 2)
        ElseIf cbT1.SelectedIndex = 1 Then
            tb_T1.Text = FormatNumber(Ty, 2)

        End If

    End Sub

    Private Sub cbAxisZeigen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAxisZeigen.CheckedChanged
        If cbAxisZeigen.Checked = True Then
            ClassAxisVMVariables.AxisApp.Visible = ELongBoolean.lbTrue
        Else
            ClassAxisVMVariables.AxisApp.Visible = ELongBoolean.lbFalse
        End If

        ' The choice is stored globally as well as applied, so other code can read whether AxisVM
        ' should be shown.
        ClassAxisVMVariables.ShowAxis = cbAxisZeigen.Checked
    End Sub

    Private Sub tb_kc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_kc.TextChanged
        If tb_kc.Text = "" Then Exit Sub
        ' Any value other than 0.4 turns the field khaki and adds a hint tooltip to its label,
        ' while an empty field is skipped.
        If CDbl(tb_kc.Text) = 0.4 Then
            ttkc.RemoveAll()
            tb_kc.BackColor = Color.White
        Else
            tb_kc.BackColor = Color.Khaki
            ttkc.SetToolTip(Me.lbl_kc, My.Resources.ResourceManager.GetString("hinwKCNorm" & ResourceEnding))

        End If
    End Sub
    Private Sub nud_diag_ValueChanged(sender As Object, e As EventArgs) Handles nud_diag.ValueChanged


        ' Angles below 40 turn the field khaki with a hint, and 40 or more clear the hint.
        If nud_diag.Value < 40 Then
            nud_diag.BackColor = Color.Khaki
            ttdiag.SetToolTip(Me.nud_diag, My.Resources.ResourceManager.GetString("hinwKCNorm2" & ResourceEnding))
        Else
            ttdiag.RemoveAll()
            nud_diag.BackColor = Color.White

        End If
    End Sub

    Private Sub cbDukti_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbDukti.SelectedIndexChanged

        If IsNumeric(tb_q.Text) = True Then
            ' Ductility index 0 with q ≥ 4 triggers a message and forces index 1, which raises
            ' this handler again.
            If CInt(tb_q.Text) >= 4 And cbDukti.SelectedIndex = 0 Then
                MsgBox(My.Resources.ResourceManager.GetString("hinwQDukt" & ResourceEnding))
                cbDukti.SelectedIndex = 1
            End If
        End If

        ' Both ductility choices currently set the same fsd 435 and fsk 500.
        If cbDukti.SelectedIndex = 0 Then
            tb_fsd.Text = 435
            tb_fsk.Text = 500
        ElseIf cbDukti.SelectedIndex = 1 Then
            tb_fsd.Text = 435
            tb_fsk.Text = 500
        End If

    End Sub
    Private Sub tb_q_TextChanged(sender As Object, e As EventArgs) Handles tb_q.TextChanged

        If IsNumeric(tb_q.Text) = True Then
            'q ungleich 2 nicht wählbar bei unvollständiger Momentumlagerung
            If ClassAxisVMVariables.bolEVDELIX = False And q > 2 Then
                MsgBox(My.Resources.ResourceManager.GetString("hinwQElast" & ResourceEnding))
                tb_q.Text = 2
            Else
                If CInt(tb_q.Text) >= 4 And cbDukti.SelectedIndex = 0 Then
                    MsgBox(My.Resources.ResourceManager.GetString("hinwQDukt" & ResourceEnding))
                    cbDukti.SelectedIndex = 1
                End If
            End If

        End If

    End Sub
    Private Sub cb_LastTypeToRead_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb_LastTypeToRead.SelectedIndexChanged


        ' Index 0 lists load cases by name, index 1 lists combinations, and index 2 lists fixed
        ' min/max entries for N, M and V.
        If cb_LastTypeToRead.SelectedIndex = 0 Then
            cb_Lastitem.Items.Clear()

            For i As Integer = 1 To ClassAxisVMVariables.AxisLoadCases.Count

                cb_Lastitem.Items.Add(ClassAxisVMVariables.AxisLoadCases.get_Name(i))

            Next
        ElseIf cb_LastTypeToRead.SelectedIndex = 1 Then

            cb_Lastitem.Items.Clear()
            If ClassAxisVMVariables.AxisLoadCombinations.Count = 0 Then
                MsgBox(My.Resources.ResourceManager.GetString("meldKeineLastkomb" & ResourceEnding))
                ' Falling back to index 0 raises this handler again, which refills the list with
                ' load cases.
                cb_LastTypeToRead.SelectedIndex = 0
            Else


                For i As Integer = 1 To ClassAxisVMVariables.AxisLoadCombinations.Count

                    cb_Lastitem.Items.Add(ClassAxisVMVariables.AxisLoadCombinations.get_Name(i))

                Next
            End If
        ElseIf cb_LastTypeToRead.SelectedIndex = 2 Then
            If ClassAxisVMVariables.AxisLoadGroups.Count = 0 Then
                MsgBox(My.Resources.ResourceManager.GetString("meldKeinGrenzwert" & ResourceEnding))
                cb_LastTypeToRead.SelectedIndex = 0
            Else
                cb_Lastitem.Items.Clear()

                cb_Lastitem.Items.Add("min N")
                cb_Lastitem.Items.Add("max N")
                cb_Lastitem.Items.Add("min M")
                cb_Lastitem.Items.Add("max M")
                cb_Lastitem.Items.Add("min V")
                cb_Lastitem.Items.Add("max V")
                cb_Lastitem.Items.Add("min N/M/V")
                cb_Lastitem.Items.Add("max N/M/V")
            End If
        End If

        ' The first entry becomes the default choice after every refill.
        cb_Lastitem.SelectedIndex = 0


    End Sub
End Class
