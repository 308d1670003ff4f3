' Loads the wall design form. It pairs the step buttons with their panels, then themes and
' localizes the form. When a model is present, it walks every storey domain of the selected wall
' through the AxisVM COM interface. For each domain it measures the outline, creates or updates a
' segment section, reads the section resultants for all load cases and picks a reinforcement
' layout from a table of bar areas. Each storey becomes a row in dgElastisch, except the ground
' floor when bolEVDELIX is set, which fills the single input boxes instead. Change handlers are
' attached only after all values are filled, and only then is ChangeFromUser set. Any exception
' shows its details, makes AxisVM visible again and closes the form.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.DataVisualization
Imports AxisVM
Imports AxisVMDotNetPluginInterface
Imports System.Math
Imports System.Runtime.InteropServices
Imports EVDELIX.Nachweis
Imports System.ComponentModel
Imports Welravik.Apps.Core

Partial Public Class frmBemessung
    Inherits System.Windows.Forms.Form

#Region "Subs für das Modell"

    ''' <summary>
    ''' The whole body sits in one Try, so a failure at any step, such as a missing resource, a
    ''' failed conversion or a COM error, ends in the Catch block and closes the form.
    ''' </summary>
    Private Sub WallParam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Pairs each step button with the group box it belongs to. It is built before theming
            ' and before any model data is read.
            PnlGbDicionary = New Dictionary(Of System.Windows.Forms.Button, System.Windows.Forms.GroupBox) From {
                {btnParameter, gb_Parameter},
                {btnSchritt1, gb_1},
                {btnSchritt2, gb_2},
                {btnSchritt3, gb_3},
                {btnSchritt4, gb_4},
                {btnSchritt5, gb_5},
                {btnSchritt6, gb_6},
                {btnSchritt789, gb_789},
                {btnSchritt10, gb_10},
                {btnDiagramm, gbDiagram}
            }

            UIHelper.ApplyTheme(Me)

            Dim intC As Integer = 101
            ' The AxisVM window stays hidden while sections are created and results are read. It
            ' is shown again at the end only if cbAxisZeigen is checked, and also in the Catch
            ' block.
            AxisApp.Visible = ELongBoolean.lbFalse
            Call LoadTexts_Mask3()
            ' ResourceEnding is appended to every resource key below, so it picks the language
            ' variant of each text. The combo box shows it without its first character.
            cbSprache.SelectedItem = ResourceEnding.Substring(1)
            intC = 102
            TimeLapse = 0
            intC = 103
            ' The outer key is the domain ID and the inner key is the load index that SelectedLoad
            ' uses. Because Add is used, a domain ID that appeared twice would throw and end in
            ' the Catch block.
            DomainLoadsAllLoadCases = New Dictionary(Of Integer, Dictionary(Of Integer, RSectionSegmentIntegratedResultant))
            ' Stays False until every value is filled and the change handlers are attached near
            ' the end, so the preset values are not treated as user edits.
            ChangeFromUser = False
            intC = 104
            tb_kc.Text = 0.4
            intC = 105
            ' One ToolTip object serves all the axial-force hints. The text box, the label, the
            ' grid column header and the ground-floor box all read the same resource key.
            ttNormalkraft = New ToolTip()
            intC = 106
            ttNormalkraft.SetToolTip(tb_Nd, My.Resources.ResourceManager.GetString("ttNormalkraft" & ResourceEnding))
            intC = 107
            ttNormalkraft.SetToolTip(lbl_Nd, My.Resources.ResourceManager.GetString("ttNormalkraft" & ResourceEnding))
            intC = 108
            clNd.HeaderCell.ToolTipText = My.Resources.ResourceManager.GetString("ttNormalkraft" & ResourceEnding)
            intC = 109
            ttNormalkraft.SetToolTip(tb_NdUG, My.Resources.ResourceManager.GetString("ttNormalkraft" & ResourceEnding))

            intC = 2
            GetWallImage()
            ' Without EVDELIX the per-storey table drives the design. Steps 1–6 and the single force
            ' boxes are disabled and show a text instead of numbers.
            If bolEVDELIX = False Then
                'daten aus model werden nicht von der Software übernommen
                Dim Schranke As Decimal
                Schranke = 12.75

                gb_1.Enabled = False
                gb_2.Enabled = False
                gb_3.Enabled = False
                gb_4.Enabled = False
                gb_5.Enabled = False
                gb_6.Enabled = False
                ' The three force boxes get a message text instead of a number. They are parsed
                ' again at the end only when bolEVDELIX is True, so this text is never converted.
                tb_Md.Text = My.Resources.ResourceManager.GetString("txtInElastischenBereich" & ResourceEnding)
                tb_Vd.Text = My.Resources.ResourceManager.GetString("txtInElastischenBereich" & ResourceEnding)
                tb_Nd.Text = My.Resources.ResourceManager.GetString("txtInElastischenBereich" & ResourceEnding)
                tb_Md.Enabled = False
                tb_Vd.Enabled = False
                tb_Nd.Enabled = False
            End If

            ' The same hint about the bar count per side is attached to the edge reinforcement
            ' labels and to its text box.
            ttBewehrungRand.SetToolTip(lbl_BewehrungRand, My.Resources.ResourceManager.GetString("hinwStuckzahlSeite" & ResourceEnding))
            ttBewehrungRand.SetToolTip(lbl_nr, My.Resources.ResourceManager.GetString("hinwStuckzahlSeite" & ResourceEnding))
            ttBewehrungRand.SetToolTip(tb_nr, My.Resources.ResourceManager.GetString("hinwStuckzahlSeite" & ResourceEnding))
            ttBewehrungRand.SetToolTip(lbl_BewehrungRandF, My.Resources.ResourceManager.GetString("hinwStuckzahlSeite" & ResourceEnding))


            ' SelectedLoad numbers load cases first, then combinations, then one slot after both.
            ' With 5 cases and 3 combinations: type 0, item 2 gives 3; type 1, item 0 gives 6;
            ' type 2 gives 9. Any other index, such as -1, leaves SelectedLoad as it was.
            If cb_LastTypeToRead.SelectedIndex = 0 Then
                SelectedLoad = cb_Lastitem.SelectedIndex + 1
            ElseIf cb_LastTypeToRead.SelectedIndex = 1 Then
                SelectedLoad = AxisLoadCases.Count + cb_Lastitem.SelectedIndex + 1
            ElseIf cb_LastTypeToRead.SelectedIndex = 2 Then
                SelectedLoad = AxisLoadCases.Count + AxisLoadCombinations.Count + 1
            End If
            ' Load cases are numbered from 1 in AxisVM. The flag is only ever set here and never
            ' cleared by this method.
            For i = 1 To AxisLoadCases.Count
                If AxisLoadCases.get_LoadCaseType(i) = ELoadCaseType.lctSeismic Then
                    bolHasSeismicLoadCases = True
                End If
            Next

            intC = 13
            SelectedEarthquake = 0
            intC = 14
            If bolWithoutModel = False Then
                Dim epsx() As Double
                Dim epsy() As Double
                Dim SeismicEq As RSeismicEq
                ' Defaults for tb_q and tb_T1 are written before vibration results are read. They
                ' remain in place when no mode shapes exist.
                tb_q.Text = 3
                tb_T1.Text = "0.55"
                intC = 17
                ' Vibration results are read only if linear vibration case 1 has mode shapes. The
                ' arrays get Count + 1 slots, so mode k is stored at index k and slot 0 stays 0.
                If AxisResults.get_ModeShapeCount(EAnalysisType.atLinearVibration, 1) > 0 Then
                    ReDim epsx(AxisResults.get_ModeShapeCount(EAnalysisType.atLinearVibration, 1))
                    ReDim epsy(AxisResults.get_ModeShapeCount(EAnalysisType.atLinearVibration, 1))
                    Dim k As Integer = 1
                    intC = 18
                    ' The mode count is read from AxisVM again on every loop test.
                    Do Until k > AxisResults.get_ModeShapeCount(EAnalysisType.atLinearVibration, 1)
                        AxisResults.GetSeismicEqCoeff(EAnalysisType.atLinearVibration, 1, k, SeismicEq)
                        epsx(k) = SeismicEq.seEpsX
                        epsy(k) = SeismicEq.seEpsY
                        k += 1
                    Loop
                    intC = 19
                    ' FindIndex returns the slot of the largest factor. Because slots match mode
                    ' numbers, that slot is passed as the mode to get_Frequency. Slot 0 also holds
                    ' 0, so when the largest factor is 0 the search returns 0.
                    Dim Dravolio_x As Double = AxisResults.get_Frequency(EAnalysisType.atLinearVibration, 1, Array.FindIndex(epsx, Function(eps) eps = epsx.Max()))
                    intC = 20
                    Dim Dravolio_y As Double = AxisResults.get_Frequency(EAnalysisType.atLinearVibration, 1, Array.FindIndex(epsy, Function(eps) eps = epsy.Max()))
                    ' Tx and Ty get the reciprocal of those frequencies. A frequency of 2.5 gives
                    ' 0.4.
                    Tx = 1 / Dravolio_x
                    Ty = 1 / Dravolio_y
                    lbl_dravolio.Visible = True
                    cbT1.Visible = True
                    ' This is only the first choice. Each domain in the loop below sets cbT1 again
                    ' from its direction.
                    cbT1.SelectedIndex = 0
                End If
                tb_TC.Text = "0.6"
                Dim i As Integer = 0
                ' Tag is the 1-based wall number, and tree node Tag - 1 has one child per storey
                ' domain. CInt on a child name that is not numeric throws and ends in the Catch
                ' block.
                AnzahlGeschosse = MainFormWalls.TreeView1.Nodes.Item(Tag - 1).nodes.count
                ReDim DomainListFromWall(MainFormWalls.TreeView1.Nodes.Item(Tag - 1).nodes.count - 1)
                ' WallSectionsList and the per-storey arrays below get AxisStoreys.Count + 2
                ' slots, so they are indexed directly by StoreyID.
                ReDim WallSectionsList(AxisStoreys.Count + 1)
                intC = 23
                i = 0
                For Each Nd As System.Windows.Forms.TreeNode In MainFormWalls.TreeView1.Nodes.Item(Tag - 1).nodes
                    DomainListFromWall(i) = CInt(Nd.Name)
                    i += 1
                Next

                tb_n_geschoss.Text = AnzahlGeschosse
                Dim M_pl(AxisStoreys.Count + 1), V_pl(AxisStoreys.Count + 1), H(AxisStoreys.Count + 1), D_R(AxisStoreys.Count + 1), S_R(AxisStoreys.Count + 1), D_Inn(AxisStoreys.Count + 1), S_Inn(AxisStoreys.Count + 1), n_r(AxisStoreys.Count + 1), N_d(AxisStoreys.Count + 1), M_Elastisch(AxisStoreys.Count + 1), V_Elastisch(AxisStoreys.Count + 1), Z_Elastisch(AxisStoreys.Count + 1) As Double
                Dim Sec_n_r(AxisStoreys.Count + 1) As Integer
                Dim str(AxisStoreys.Count + 1) As String
                Dim j As Integer = 1
                Dim Sec As RSection
                Dim I_ As Integer = 0
                Dim D_x As Double
                ' A SortedDictionary keeps the area keys ascending, so the nearest-area search
                ' below walks them from smallest to largest.
                Dim dict As New SortedDictionary(Of Double, AsInfo)
                Dim uNr() As Integer = {10, 12, 14, 16, 18, 20, 22, 26, 28, 30}
                Dim uNr_F() As Integer = {2, 4, 6, 8, 10, 12, 14}
                ' Every diameter with every bar count, keyed by its area π·d²/4·n (d = 12, n = 4 gives
                ' ≈ 452.4). An area that comes again keeps the first layout.
                For Each dNr As Integer In uNr
                    For Each nNr As Integer In uNr_F
                        Dim area As Double = PI * dNr ^ 2 / 4 * nNr
                        If Not dict.ContainsKey(area) Then dict.Add(area, New AsInfo(area, nNr, dNr, False))
                    Next
                Next
                intC = 24
                ' Reset to 0 here. Each domain then adds its height to it, so after the loop it
                ' holds the sum, for example 3.00 + 2.80 = 5.80.
                tb_hw.Text = 0
                ' One entry per storey domain of this wall. Each entry supplies DomainID, StoreyID
                ' and StoreyName.
                For Each Wl In WallDomainArrays(Tag - 1)

                    Dim SecItem As RSection = Nothing
                    Dim bolHasSec As Boolean = False
                    Dim End_Sec_n_r As RPoint3d = Nothing
                    Dim P_ As RPoint3d = Nothing
                    tb_c.Text = "20"
                    intC = 25
                    I_ = 0
                    intC = 26
                    ' Holds the domain being processed. After the loop it keeps the last one.
                    DomainToSection = Wl.DomainID
                    intC = 27
                    Dim DomainAttribute As New RSurfaceAttr
                    AxisDomains.Item(Wl.DomainID).GetSurfaceAttr(DomainAttribute)
                    intC = 29
                    ' The design strength is fck · 0.001 / γc, rounded to two decimals. For fck
                    ' 30000 and γc 1.5 this gives 20.00. Each domain overwrites the box, so the
                    ' last domain wins.
                    tb_fcd.Text = FormatNumber(AxisMaterials.Item(DomainAttribute.MaterialId).Fck * 0.001 / AxisMaterials.Item(DomainAttribute.MaterialId).GammaC, 2)

                    intC = 33
                    ' Every contour line adds its start node and its end node, so the coordinate
                    ' arrays need two slots per line.
                    Dim lines As Array = AxisDomains.Item(Wl.DomainID).ContourLines
                    Dim x((lines.Length * 2) - 1) As Double
                    Dim y((lines.Length * 2) - 1) As Double
                    Dim z((lines.Length * 2) - 1) As Double
                    Dim boundary As RPoint3d() = Nothing
                    ' FindLowestLines fills boundary. Its first two points, each raised by 0.15 in
                    ' z, become the segment end point and the segment start point of the section.
                    FindLowestLines(lines, boundary)
                    boundary(0).z += 0.15
                    boundary(1).z += 0.15

                    Dim Pt As RPoint3d
                    intC = 34
                    For Each lder As Integer In lines

                        AxisNodes.GetNodeCoord((AxisLines.Item(lder).StartNode), Pt)
                        x(I_) = Pt.x
                        y(I_) = Pt.y
                        z(I_) = Pt.z
                        I_ += 1
                        AxisNodes.GetNodeCoord((AxisLines.Item(lder).EndNode), Pt)
                        x(I_) = Pt.x
                        y(I_) = Pt.y
                        z(I_) = Pt.z
                        I_ += 1
                    Next
                    intC = 35
                    ' If all x values are equal, the wall runs along y and its length is the y
                    ' extent. If all y values are equal, it runs along x. Otherwise the length is
                    ' the diagonal of the bounding box, and the direction follows the angle of
                    ' that diagonal.
                    If x.Max = x.Min Then
                        tb_lw.Text = FormatNumber(y.Max - y.Min, 2)
                        WallSectionsList(Wl.StoreyID).DomainDIRECTION = "y"
                    ElseIf y.Max = y.Min Then
                        tb_lw.Text = FormatNumber(x.Max - x.Min, 2)
                        WallSectionsList(Wl.StoreyID).DomainDIRECTION = "x"
                    Else
                        tb_lw.Text = FormatNumber(Sqrt((x.Max - x.Min) ^ 2 + (y.Max - y.Min) ^ 2), 2)
                        ' Extents of 4 in x and 3 in y give a length of 5.00 and an angle of
                        ' 36.87°. That is below 45, so the direction is "x".
                        Dim alpha As Double = Atan((y.Max - y.Min) / (x.Max - x.Min)) * 180 / PI
                        If alpha < 45 Then
                            WallSectionsList(Wl.StoreyID).DomainDIRECTION = "x"
                        Else
                            WallSectionsList(Wl.StoreyID).DomainDIRECTION = "y"
                        End If
                    End If
                    ' cbT1 follows the direction: index 0 for x and index 1 for y. The last domain
                    ' processed decides the final choice.
                    If WallSectionsList(Wl.StoreyID).DomainDIRECTION = "x" Then
                        cbT1.SelectedIndex = 0
                    Else
                        cbT1.SelectedIndex = 1
                    End If
                    ' The ground floor is found by exact string match: a leading space plus the
                    ' localized ground-floor text. Only that storey sets tb_hs and the two
                    ' thickness boxes.
                    If Wl.StoreyName = " " & My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) Then
                        intC = 36
                        tb_hs.Text = FormatNumber(z.Max - z.Min, 2)

                        intC = 31
                        tb_bw0.Text = FormatNumber(DomainAttribute.Thickness)
                        intC = 32
                        tb_bw.Text = FormatNumber(DomainAttribute.Thickness)

                    End If

                    intC = 37
                    ' Text plus Double is numeric addition here because one operand is a Double,
                    ' so the heights add up rather than join as strings.
                    tb_hw.Text = FormatNumber(tb_hw.Text + (z.Max - z.Min), 2)
                    ' Sec is declared once outside the loop. Every field written below is
                    ' overwritten for each domain before the section is stored.
                    Sec.SectionType = ESectionType.stSegment
                    Sec.DisplayMode = ESectionDisplayMode.sdmResultant
                    Sec.InAllResultBlocks = ELongBoolean.lbTrue
                    Sec.ForAllResultComponents = ELongBoolean.lbTrue
                    ' The name, made of the wall text, the wall number and the StoreyID, is the
                    ' key used to find this section on a later load. If its format changes, new
                    ' sections are added instead of the old ones being updated.
                    Sec.Name = My.Resources.ResourceManager.GetString("txtWand" & ResourceEnding) & " " & Tag & " - " & Wl.StoreyID
                    Sec.DiagInPlane = ELongBoolean.lbTrue
                    Sec.Visible = ELongBoolean.lbTrue
                    P_ = boundary(1)
                    Sec.P = P_
                    End_Sec_n_r = boundary(0)

                    Sec.SegmentEndP = End_Sec_n_r
                    Dim End_n_r As New RPoint3d
                    End_n_r.x = 0
                    End_n_r.y = 0
                    End_n_r.z = 1
                    ' The section normal is the global z axis, and the segment runs between the
                    ' two raised boundary points.
                    Sec.N = End_n_r
                    Sec.L = 1
                    Sec.R = 1
                    Sec.DiagOnBothSide = ELongBoolean.lbFalse
                    ' The section search and the Add or SetItem call are wrapped in BeginUpdate
                    ' and EndUpdate, and the model is refreshed afterwards.
                    AxisModel.BeginUpdate()
                    intC = 38
                    bolHasSec = False
                    ' Sections are searched from 1 to Count by name. The first match is replaced
                    ' in place and its index kept in j; otherwise Add returns the new index. The
                    ' loop reuses the outer variable i.
                    For i = 1 To AxisSections.Count
                        AxisSections.GetItem(i, SecItem)
                        If (SecItem.Name = Sec.Name) Then
                            AxisSections.SetItem(i, Sec)
                            bolHasSec = True
                            j = i
                            Exit For
                        End If
                    Next

                    intC = 39
                    If bolHasSec = False Then
                        j = AxisSections.Add(Sec)
                    End If
                    intC = 40
                    AxisModel.EndUpdate()
                    AxisModel.Refresh()
                    ' The stored section index is what GetDomainLoadsforLoadCasesandCombinations
                    ' reads the resultants from, for this storey and for the grid row.
                    WallSectionsList(Wl.StoreyID).SectionID1 = j
                    intC = 45
                    WallSectionsList(Wl.StoreyID).DomainINDEX = Wl.DomainID
                    WallSectionsList(Wl.StoreyID).GeschossName = Wl.StoreyName

                    ' Without bolEVDELIX, every storey, including the ground floor, becomes a grid
                    ' row.
                    If bolEVDELIX = False Then
                        lblDomainID.Text = Wl.DomainID
                        Sec_n_r(Wl.StoreyID) = WallSectionsList(Wl.StoreyID).SectionID1
                        ' The resultants of every load case and combination are read once per
                        ' domain, and only the entry at SelectedLoad is shown. A missing key
                        ' throws and ends in the Catch block.
                        DomainLoadsAllLoadCases.Add(Wl.DomainID, GetDomainLoadsforLoadCasesandCombinations(WallSectionsList(Wl.StoreyID).SectionID1))
                        cb_LastTypeToRead.SelectedIndex = 0
                        str(Wl.StoreyID) = WallSectionsList(Wl.StoreyID).GeschossName
                        ' FormatNumber rounds to two decimals and returns text, which is converted
                        ' back to Double here. For example, 123.456 is stored as 123.46.
                        M_pl(Wl.StoreyID) = FormatNumber(DomainLoadsAllLoadCases(Wl.DomainID)(SelectedLoad).M, 2)
                        N_d(Wl.StoreyID) = FormatNumber(DomainLoadsAllLoadCases(Wl.DomainID)(SelectedLoad).N, 2)
                        V_pl(Wl.StoreyID) = FormatNumber(DomainLoadsAllLoadCases(Wl.DomainID)(SelectedLoad).V, 2)

                        ' VB's And does not short-circuit, so all three tests run. A layout is
                        ' computed only for a nonzero moment with both the length and the steel
                        ' strength filled in.
                        If M_pl(Wl.StoreyID) <> 0 And tb_lw.Text <> "" And tb_fsd.Text <> "" Then
                            ' The required area is M · 10^6 / (0.81 · lw · 1000 · fsd). With M
                            ' 400, lw 2.5 and fsd 435 this gives 400e6 / 880875 ≈ 454.1.
                            Dim l_w0 = M_pl(Wl.StoreyID) * 1000000 / (0.81 * (tb_lw.Text * 1000) * tb_fsd.Text)
                            Dim diam As Double = 0
                            Dim diff As Double = Double.MaxValue
                            Dim diff_ = l_w0

                            ' The strict < keeps the first, and therefore smaller, key on a tie.
                            ' For 454.1 the nearest key is 452.4 (d 12, n 4), since the next one
                            ' up is 471.2. The variable diam holds that area key, not a diameter.
                            For i = 0 To dict.Keys.Count - 1
                                If Abs(diff_ - dict.Keys(i)) < diff Then
                                    diff = Abs(diff_ - dict.Keys(i))
                                    diam = dict.Keys(i)
                                End If
                            Next

                            Dim diamInfo = dict(diam)
                            ' The bar counts in the table are all even, so halving gives a whole
                            ' number per side: 4 becomes 2.
                            n_r(Wl.StoreyID) = diamInfo.n / 2
                            D_R(Wl.StoreyID) = diamInfo.diam
                            D_Inn(Wl.StoreyID) = diamInfo.diam
                            ' With n 4, lw 2.5 and bw 0.25: s1 = (0.30 - 0.05) · 1000 / 1.5 ≈
                            ' 166.7 and s2 = (0.50 - 0.05) · 666.7 = 300. Fix of the larger value
                            ' is 300, and the cap lowers it to 250.
                            Dim s1 = (Max(0.3, tb_lw.Text / 10) - 0.05) * (1000 / (diamInfo.n / 2 - 0.5))
                            Dim s2 = (Min((0.2 * tb_lw.Text), (4 * tb_bw.Text)) - 0.05) * (1000 / (diamInfo.n / 2 - 0.5))

                            S_R(Wl.StoreyID) = Math.Min(250, Fix(Max(s1, s2)))
                            S_Inn(Wl.StoreyID) = Math.Min(250, Fix(Max(s1, s2)))
                        Else

                            ' These storeys take the reinforcement currently shown in tb_nr to
                            ' tb_sw. In the bolEVDELIX branch those boxes are set to 4/10/10/250/250
                            ' only when the ground floor is reached, so storeys processed earlier
                            ' read whatever the boxes held before.
                            n_r(Wl.StoreyID) = tb_nr.Text
                            D_R(Wl.StoreyID) = tb_dr.Text
                            D_Inn(Wl.StoreyID) = tb_dw.Text
                            S_R(Wl.StoreyID) = tb_sr.Text
                            S_Inn(Wl.StoreyID) = tb_sw.Text
                        End If


                        ' The top of the storey is its level plus the domain height. The grid
                        ' shows this value less Einspannhorizont; this branch rounds it to two
                        ' decimals, while the other branch stores the raw difference.
                        Z_Elastisch(Wl.StoreyID) = AxisStoreys.get_LevelZ(Wl.StoreyID) + (z.Max - z.Min)
                        Dim NewRowIndex As Integer = dgElastisch.Rows.Count
                        dgElastisch.Rows.Add()
                        dgElastisch.Rows(NewRowIndex).Cells(clZ.Index).Value = FormatNumber(Z_Elastisch(Wl.StoreyID) - Einspannhorizont, 2)
                        dgElastisch.Rows(NewRowIndex).Cells(clMd.Index).Value = M_pl(Wl.StoreyID)
                        dgElastisch.Rows(NewRowIndex).Cells(clNd.Index).Value = N_d(Wl.StoreyID)
                        dgElastisch.Rows(NewRowIndex).Cells(clVd.Index).Value = V_pl(Wl.StoreyID)
                        dgElastisch.Rows(NewRowIndex).Cells(clAnzRand.Index).Value = n_r(Wl.StoreyID)
                        dgElastisch.Rows(NewRowIndex).Cells(clDRand.Index).Value = D_R(Wl.StoreyID)
                        dgElastisch.Rows(NewRowIndex).Cells(clSRand.Index).Value = S_R(Wl.StoreyID)
                        dgElastisch.Rows(NewRowIndex).Cells(clDinnen.Index).Value = D_Inn(Wl.StoreyID)
                        dgElastisch.Rows(NewRowIndex).Cells(clSInnen.Index).Value = S_Inn(Wl.StoreyID)
                        DomainAttribute = Nothing
                        ' The wall thickness is read again from the domain saved in
                        ' WallSectionsList, which is the same domain as Wl.DomainID.
                        AxisDomains.Item(WallSectionsList(Wl.StoreyID).DomainINDEX).GetSurfaceAttr(DomainAttribute)
                        dgElastisch.Rows(NewRowIndex).Cells(clWRand.Index).Value = FormatNumber(DomainAttribute.Thickness, 2)
                        dgElastisch.Rows(NewRowIndex).Cells(clWInnen.Index).Value = FormatNumber(DomainAttribute.Thickness, 2)
                        ' The remaining reinforcement columns get fixed start values, the same
                        ' ones in both branches.
                        dgElastisch.Rows(NewRowIndex).Cells(clSQBew.Index).Value = 200
                        dgElastisch.Rows(NewRowIndex).Cells(clDQBew.Index).Value = 10
                        dgElastisch.Rows(NewRowIndex).Cells(clDIag.Index).Value = 40
                        dgElastisch.Rows(NewRowIndex).Cells(clSBBew.Index).Value = 30
                        dgElastisch.Rows(NewRowIndex).Cells(clDBBew.Index).Value = 8
                        ' The section index and the domain ID are stored in the row, which ties
                        ' the row back to the model objects created above.
                        dgElastisch.Rows(NewRowIndex).Cells(clSecID1.Index).Value = Sec_n_r(Wl.StoreyID)
                        dgElastisch.Rows(NewRowIndex).Cells(clID.Index).Value = Wl.DomainID
                        dgElastisch.Rows(NewRowIndex).Cells(clGeschoss.Index).Value = str(Wl.StoreyID)
                    Else 'bolkap
                        ' With bolEVDELIX set, the ground floor fills the single input boxes. Every
                        ' other storey goes into dgElastisch as in the other branch.
                        If Wl.StoreyName = " " & My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) Then 'nur erdgeschoss

                            ' For the ground floor, the section and the domain are shown in
                            ' labels, and its resultants go into the single force boxes instead of
                            ' a grid row.
                            lblSecID1.Text = WallSectionsList(Wl.StoreyID).SectionID1
                            lblDomainID.Text = Wl.DomainID
                            intC = 49
                            DomainLoadsAllLoadCases.Add(Wl.DomainID, GetDomainLoadsforLoadCasesandCombinations(WallSectionsList(Wl.StoreyID).SectionID1))
                            cb_LastTypeToRead.SelectedIndex = 0
                            tb_Md.Text = FormatNumber(DomainLoadsAllLoadCases(Wl.DomainID)(SelectedLoad).M, 2)
                            tb_Nd.Text = FormatNumber(DomainLoadsAllLoadCases(Wl.DomainID)(SelectedLoad).N, 2)
                            tb_Vd.Text = FormatNumber(DomainLoadsAllLoadCases(Wl.DomainID)(SelectedLoad).V, 2)

                            tb_nr.Text = 4
                            tb_dr.Text = 10
                            tb_dw.Text = 10
                            tb_sr.Text = 250
                            tb_sw.Text = 250
                        Else
                            ' Every storey above or below the ground floor is handled exactly as
                            ' in the branch without bolEVDELIX: same load lookup, same layout
                            ' selection, same row contents.
                            DomainLoadsAllLoadCases.Add(Wl.DomainID, GetDomainLoadsforLoadCasesandCombinations(WallSectionsList(Wl.StoreyID).SectionID1))
                            Sec_n_r(Wl.StoreyID) = WallSectionsList(Wl.StoreyID).SectionID1
                            str(Wl.StoreyID) = WallSectionsList(Wl.StoreyID).GeschossName
                            M_pl(Wl.StoreyID) = FormatNumber(DomainLoadsAllLoadCases(Wl.DomainID)(SelectedLoad).M, 2)
                            N_d(Wl.StoreyID) = FormatNumber(DomainLoadsAllLoadCases(Wl.DomainID)(SelectedLoad).N, 2)
                            V_pl(Wl.StoreyID) = FormatNumber(DomainLoadsAllLoadCases(Wl.DomainID)(SelectedLoad).V, 2)

                            ' The same nearest-area selection and spacing rule apply here as in
                            ' the other branch.
                            If M_pl(Wl.StoreyID) <> 0 And tb_lw.Text <> "" And tb_fsd.Text <> "" Then
                                Dim l_w0 = M_pl(Wl.StoreyID) * 1000000 / (0.81 * (tb_lw.Text * 1000) * tb_fsd.Text)
                                Dim diam As Double = 0
                                Dim diff As Double = Double.MaxValue
                                Dim diff_ = l_w0

                                For i = 0 To dict.Keys.Count - 1
                                    If Abs(diff_ - dict.Keys(i)) < diff Then
                                        diff = Abs(diff_ - dict.Keys(i))
                                        diam = dict.Keys(i)
                                    End If
                                Next

                                Dim diamInfo = dict(diam)
                                n_r(Wl.StoreyID) = diamInfo.n / 2
                                D_R(Wl.StoreyID) = diamInfo.diam
                                D_Inn(Wl.StoreyID) = diamInfo.diam
                                Dim s1 = (Max(0.3, tb_lw.Text / 10) - 0.05) * (1000 / (diamInfo.n / 2 - 0.5))
                                Dim s2 = (Min((0.2 * tb_lw.Text), (4 * tb_bw.Text)) - 0.05) * (1000 / (diamInfo.n / 2 - 0.5))

                                S_R(Wl.StoreyID) = Math.Min(250, Fix(Max(s1, s2)))
                                S_Inn(Wl.StoreyID) = Math.Min(250, Fix(Max(s1, s2)))
                            Else

                                n_r(Wl.StoreyID) = tb_nr.Text
                                D_R(Wl.StoreyID) = tb_dr.Text
                                D_Inn(Wl.StoreyID) = tb_dw.Text
                                S_R(Wl.StoreyID) = tb_sr.Text
                                S_Inn(Wl.StoreyID) = tb_sw.Text
                            End If


                            Z_Elastisch(Wl.StoreyID) = AxisStoreys.get_LevelZ(Wl.StoreyID) + (z.Max - z.Min)

                            Dim NewRowIndex As Integer = dgElastisch.Rows.Count
                            dgElastisch.Rows.Add()
                            dgElastisch.Rows(NewRowIndex).Cells(clZ.Index).Value = Z_Elastisch(Wl.StoreyID) - Einspannhorizont
                            dgElastisch.Rows(NewRowIndex).Cells(clMd.Index).Value = M_pl(Wl.StoreyID)
                            dgElastisch.Rows(NewRowIndex).Cells(clNd.Index).Value = N_d(Wl.StoreyID)
                            dgElastisch.Rows(NewRowIndex).Cells(clVd.Index).Value = V_pl(Wl.StoreyID)
                            dgElastisch.Rows(NewRowIndex).Cells(clAnzRand.Index).Value = n_r(Wl.StoreyID)
                            dgElastisch.Rows(NewRowIndex).Cells(clDRand.Index).Value = D_R(Wl.StoreyID)
                            dgElastisch.Rows(NewRowIndex).Cells(clSRand.Index).Value = S_R(Wl.StoreyID)
                            dgElastisch.Rows(NewRowIndex).Cells(clDinnen.Index).Value = D_Inn(Wl.StoreyID)
                            dgElastisch.Rows(NewRowIndex).Cells(clSInnen.Index).Value = S_Inn(Wl.StoreyID)
                            DomainAttribute = Nothing
                            AxisDomains.Item(WallSectionsList(Wl.StoreyID).DomainINDEX).GetSurfaceAttr(DomainAttribute)
                            dgElastisch.Rows(NewRowIndex).Cells(clWRand.Index).Value = FormatNumber(DomainAttribute.Thickness, 2)
                            dgElastisch.Rows(NewRowIndex).Cells(clWInnen.Index).Value = FormatNumber(DomainAttribute.Thickness, 2)
                            dgElastisch.Rows(NewRowIndex).Cells(clSQBew.Index).Value = 200
                            dgElastisch.Rows(NewRowIndex).Cells(clDQBew.Index).Value = 10
                            dgElastisch.Rows(NewRowIndex).Cells(clDIag.Index).Value = 40
                            dgElastisch.Rows(NewRowIndex).Cells(clSBBew.Index).Value = 30
                            dgElastisch.Rows(NewRowIndex).Cells(clDBBew.Index).Value = 8
                            dgElastisch.Rows(NewRowIndex).Cells(clSecID1.Index).Value = Sec_n_r(Wl.StoreyID)
                            dgElastisch.Rows(NewRowIndex).Cells(clID.Index).Value = Wl.DomainID
                            dgElastisch.Rows(NewRowIndex).Cells(clGeschoss.Index).Value = str(Wl.StoreyID)

                        End If
                    End If

                    ' The section references are cleared before the next domain.
                    SecItem = Nothing
                    P_ = Nothing
                    End_Sec_n_r = Nothing

                Next

                ' Sorted by level so the highest storey comes first. At the end of the handler the
                ' grid is sorted again by storey name, so this order lasts only until then.
                dgElastisch.Sort(dgElastisch.Columns("clZ"), System.ComponentModel.ListSortDirection.Descending)

                intC = 47

                AxisModel.Refresh()

                ' The ground-floor forces come from the single boxes when bolEVDELIX is set.
                ' Otherwise they come from the grid row whose storey name matches; if several rows
                ' match, the last one wins, and if none matches, the boxes keep their earlier
                ' text.
                If bolEVDELIX = True Then
                    tb_VdEG.Text = tb_Vd.Text
                    tb_MdEG.Text = tb_Md.Text
                Else
                    For Each r As Windows.Forms.DataGridViewRow In dgElastisch.Rows
                        If r.Cells("clGeschoss").Value = " " & My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) Then
                            tb_VdEG.Text = r.Cells("clVd").Value
                            tb_MdEG.Text = r.Cells("clMd").Value

                        End If
                    Next
                End If

                tb_einsp.Text = "0.2"

                intC = 8

                reportvaluestosendWAND_X = My.Resources.ResourceManager.GetString("txtWand" & ResourceEnding) & " " & Tag

                intC = 9
                ' The file name is taken from the last separator onward, and then the separator is
                ' dropped: "a\b\wall1" becomes "\wall1", then "wall1". A path with no separator
                ' makes Substring(-1) throw.
                Dim DateiName As String = AxisModel.FileName.Substring(AxisModel.FileName.LastIndexOf(IO.Path.DirectorySeparatorChar))
                DateiName = DateiName.Substring(1, DateiName.Length - 1)
                reportvaluestosendMODELL = DateiName

            Else
                reportvaluestosendWAND_X = My.Resources.ResourceManager.GetString("txtWand" & ResourceEnding) & " " & Tag
                reportvaluestosendMODELL = ""
                ' Without a model, every text box is emptied and reading from AxisVM is disabled,
                ' so the form starts blank.
                Dim AllControls As List(Of Control) = GetAllControls(Me.Controls)
                For Each ctrl As Control In AllControls
                    If TypeOf (ctrl) Is TextBox Then
                        ctrl.Text = ""

                    End If
                Next

                rb_vonAxis.Enabled = False
            End If

            ' This restores the AxisVM window that was hidden at the start, but only if the user
            ' asked to see it.
            If cbAxisZeigen.Checked Then
                intC = 48

                AxisApp.Visible = ELongBoolean.lbTrue
                AxisApp.BringToFront()
                Me.BringToFront()
            Else
                AxisApp.Visible = ELongBoolean.lbFalse
            End If

            ' This is set before the handler loop. Combo boxes are not among the control types
            ' wired below, so this change calls none of the handlers.
            cbDukti.SelectedIndex = 0


            ' Handlers are attached only after all values have been written, so the loading itself
            ' never fires SomethingChanged or TBLostFocus. Text boxes get both handlers, and the
            ' grid gets only TBLostFocus.
            Dim AllControlsforEvents As List(Of Control) = GetAllControls(Me.Controls)
            For Each ctrl As Control In AllControlsforEvents
                If TypeOf (ctrl) Is CheckBox Then
                    AddHandler CType(ctrl, CheckBox).CheckedChanged, AddressOf SomethingChanged

                ElseIf TypeOf (ctrl) Is RadioButton Then
                    AddHandler CType(ctrl, RadioButton).CheckedChanged, AddressOf SomethingChanged
                ElseIf TypeOf (ctrl) Is TextBox Then
                    AddHandler CType(ctrl, TextBox).TextChanged, AddressOf SomethingChanged
                    AddHandler CType(ctrl, TextBox).LostFocus, AddressOf TBLostFocus
                ElseIf TypeOf (ctrl) Is NumericUpDown Then
                    AddHandler CType(ctrl, NumericUpDown).ValueChanged, AddressOf SomethingChanged
                ElseIf TypeOf (ctrl) Is DataGridView Then
                    AddHandler CType(ctrl, DataGridView).CellValueChanged, AddressOf TBLostFocus
                End If
            Next
            ChangeFromUser = True

            ' hw and hs take the box texts. The three force fields take the ground-floor values:
            ' Nd with its sign flipped, Vd and Md as absolute values. For example, a text of
            ' "-1250.00" yields 1250 for Nd.
            If bolWithoutModel = False Then
                hw = tb_hw.Text
                hs = tb_hs.Text
                If bolEVDELIX = True Then
                    Nd = tb_Nd.Text * -1
                    Vd = Math.Abs(CDbl(tb_Vd.Text))
                    Md = Math.Abs(CDbl(tb_Md.Text))
                Else
                    For Each r As Windows.Forms.DataGridViewRow In dgElastisch.Rows
                        If r.Cells("clGeschoss").Value = " " & My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) Then
                            Nd = CDbl(r.Cells("clNd").Value) * -1
                            Vd = Math.Abs(CDbl(r.Cells("clVd").Value))
                            Md = Math.Abs(CDbl(r.Cells("clMd").Value))
                        End If
                    Next
                End If
                ' The force chart is redrawn from the values just set.
                UpdateChartKraefte()
            Else
                ' Without a model, one storey is assumed, and the grid is emptied and locked
                ' against new rows.
                AnzahlGeschosse = 1
                dgElastisch.Rows.Clear()
                dgElastisch.AllowUserToAddRows = False
            End If


            ' The final order is by storey name, descending, compared as cell values.
            dgElastisch.Sort(dgElastisch.Columns("clGeschoss"), System.ComponentModel.ListSortDirection.Descending)
            ' With a model, this count is zero when the wall node has no storey children, and then
            ' the diagram cannot be opened.
            If AnzahlGeschosse < 1 Then
                btnDiagramm.Enabled = False
            End If

            ' Error messages are updated once all inputs are in place, and the wait cursor is
            ' reset.
            UpdateErrorMessages()
            Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch er As Exception
            ' The message box lists the message, help link, source, stack trace and target site of
            ' the exception.
            MsgBox(vbCrLf & "Message ---" & vbCrLf & er.Message & vbCrLf & "HelpLink ---" & vbCrLf & er.HelpLink & vbCrLf & "Source ---" & vbCrLf & er.Source & vbCrLf & "StackTrace ---" & vbCrLf & er.StackTrace & vbCrLf & "TargetSite ---" & vbCrLf & er.TargetSite.ToString)
            ' AxisVM is made visible again, since it was hidden at the start, and the half-loaded
            ' form is closed.
            AxisApp.Visible = ELongBoolean.lbTrue
            Me.Close()
        End Try
    End Sub

#End Region

End Class
