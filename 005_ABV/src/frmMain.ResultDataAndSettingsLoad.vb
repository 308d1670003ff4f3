' Turns stored results and saved settings into the main form's reinforcement controls.
' CombNametoInteger maps the text of a component combo item to a numeric component code.
' readAsForMask takes, over every domain, the largest required reinforcement area in each layer
' for the selected result set and fills the requirement text boxes with it. A shared handler sends
' changes to any base reinforcement diameter, spacing or tab control to BaseReinfOnOff, unless
' ChangeFromCode is set. LoadMySettingData rebuilds the reinforcement and constraint grids and the
' base reinforcement controls from My.Settings, then calls ChangeReinfDefinition and
' BaseReinfOnOff.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "READ RESULT DATA"

    'select comp needed to read data
    Public Function CombNametoInteger(ByVal item As Integer) As String

        ' The item text is compared with the resource string for each component in the current
        ' Resourcelang, and the first match decides the code. The codes do not follow the order of
        ' the cases: ULSab gives 8, ULSa gives 9 and ULSb gives 10. The function returns String,
        ' so a code such as 4 comes back as "4". An item index outside the combo's list throws.
        Select Case CStr(cbComponent.Items.Item(item))
            Case My.Resources.Resources.ResourceManager.GetString("Other_" & Resourcelang) : Return 0
            Case My.Resources.Resources.ResourceManager.GetString("SLS1_" & Resourcelang) : Return 1
            Case My.Resources.Resources.ResourceManager.GetString("SLS2_" & Resourcelang) : Return 2
            Case My.Resources.Resources.ResourceManager.GetString("SLS3_" & Resourcelang) : Return 3
            Case My.Resources.Resources.ResourceManager.GetString("ULS1_" & Resourcelang) : Return 4
            Case My.Resources.Resources.ResourceManager.GetString("ULS2_" & Resourcelang) : Return 5
            Case My.Resources.Resources.ResourceManager.GetString("ULS3_" & Resourcelang) : Return 6
            Case My.Resources.Resources.ResourceManager.GetString("ULSALL_" & Resourcelang) : Return 7
            Case My.Resources.Resources.ResourceManager.GetString("ULSa_" & Resourcelang) : Return 9
            Case My.Resources.Resources.ResourceManager.GetString("ULSb_" & Resourcelang) : Return 10
            Case My.Resources.Resources.ResourceManager.GetString("ULSab_" & Resourcelang) : Return 8
            Case My.Resources.Resources.ResourceManager.GetString("ULSALLab_" & Resourcelang) : Return 11
            Case My.Resources.Resources.ResourceManager.GetString("ULSA1_" & Resourcelang) : Return 12
            Case My.Resources.Resources.ResourceManager.GetString("ULSA2_" & Resourcelang) : Return 13
            Case My.Resources.Resources.ResourceManager.GetString("ULSA3_" & Resourcelang) : Return 14
            Case My.Resources.Resources.ResourceManager.GetString("ULSA4_" & Resourcelang) : Return 15
            Case My.Resources.Resources.ResourceManager.GetString("ULSA5_" & Resourcelang) : Return 16
            Case My.Resources.Resources.ResourceManager.GetString("ULSA6_" & Resourcelang) : Return 17
            Case My.Resources.Resources.ResourceManager.GetString("ULSA7_" & Resourcelang) : Return 18
            Case My.Resources.Resources.ResourceManager.GetString("ULSA8_" & Resourcelang) : Return 19
            ' Text that matches none of the resource strings returns an empty string, for example
            ' when a resource is missing for the current language.
            Case Else : Return ""
        End Select

    End Function

    'this read as for mask only
    Public Sub readAsForMask()

        'if no selected node info
        If SharedVariables.SelectedNodeInfoList < 0 Or DomainstoDesign Is Nothing Then Exit Sub

        ' The four maxima start at 0, so a negative result can never lower them, and an empty
        ' DomainstoDesign leaves all of them at 0.
        Dim AreqBottomX = 0.0, AreqBottomY = 0.0, AreqTopX = 0.0, AreqTopY = 0.0

        ' For each domain, the largest value over all its nodes in result set SelectedNodeInfoList
        ' is converted to display units and kept if it beats the running maximum. Example: with a
        ' multiplier of 1 and axb maxima of 5 and 8 in two domains, AreqBottomX ends at 8.
        For i = 0 To DomainstoDesign.Count - 1

            'get as
            AreqBottomX = Math.Max(AreqBottomX, DomainstoDesign(i).NodesInfo.Max(Function(t) t.Results(SharedVariables.SelectedNodeInfoList).axb) / Units.ReinfAreaMultiplier)
            AreqBottomY = Math.Max(AreqBottomY, DomainstoDesign(i).NodesInfo.Max(Function(t) t.Results(SharedVariables.SelectedNodeInfoList).ayb) / Units.ReinfAreaMultiplier)
            AreqTopX = Math.Max(AreqTopX, DomainstoDesign(i).NodesInfo.Max(Function(t) t.Results(SharedVariables.SelectedNodeInfoList).axt) / Units.ReinfAreaMultiplier)
            AreqTopY = Math.Max(AreqTopY, DomainstoDesign(i).NodesInfo.Max(Function(t) t.Results(SharedVariables.SelectedNodeInfoList).ayt) / Units.ReinfAreaMultiplier)

        Next

        'considering what component we are using
        If Not cbxb.Checked Then AreqBottomX = 0
        ' A layer whose checkbox is cleared is set to 0, so it cannot affect the combined maxima
        ' below.
        If Not cbxt.Checked Then AreqTopX = 0
        If Not cbyb.Checked Then AreqBottomY = 0
        If Not cbyt.Checked Then AreqTopY = 0

        ' The combined boxes take maxima of the layer values: overall is the largest of all four,
        ' each direction takes top versus bottom, and each face takes x versus y. Example: TopX
        ' 3.2, TopY 4.1, BottomX 2.5 and BottomY cleared to 0 give overall 4.1, x 3.2, y 4.1, top
        ' 4.1 and bottom 2.5. All values are rounded to ReinfAreaDec decimals.
        tbReqAll.Text = Math.Round(Math.Max(Math.Max(AreqTopX, AreqTopY), Math.Max(AreqBottomX, AreqBottomY)), Units.ReinfAreaDec)
        tbReqxDirection.Text = Math.Round(Math.Max(AreqTopX, AreqBottomX), Units.ReinfAreaDec)
        tbReqyDirection.Text = Math.Round(Math.Max(AreqTopY, AreqBottomY), Units.ReinfAreaDec)
        tbReqTopReinf.Text = Math.Round(Math.Max(AreqTopX, AreqTopY), Units.ReinfAreaDec)
        tbReqBottomReinf.Text = Math.Round(Math.Max(AreqBottomX, AreqBottomY), Units.ReinfAreaDec)

        tbReqxTop.Text = Math.Round(AreqTopX, Units.ReinfAreaDec)
        tbReqxBottom.Text = Math.Round(AreqBottomX, Units.ReinfAreaDec)
        tbReqyTop.Text = Math.Round(AreqTopY, Units.ReinfAreaDec)
        tbReqyBottom.Text = Math.Round(AreqBottomY, Units.ReinfAreaDec)

    End Sub

#End Region

#Region "HANDLE CONTROL EVENTS"

    Private Sub rbBaseAdditional_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' One handler serves every diameter and spacing spinner and the base reinforcement tab. When
    ''' ChangeFromCode is True, values set by code do not rerun BaseReinfOnOff for each change.
    ''' </summary>
    Private Sub ChangeBaseReinforcementDiameterSpacing(sender As Object, e As EventArgs) Handles nudDAll.ValueChanged, nudSAll.ValueChanged, _
        nudDxBottom.ValueChanged, nudSxBottom.ValueChanged, nudDyBottom.ValueChanged, nudSyBottom.ValueChanged, nudDxDirection.ValueChanged, _
        nudSxDirection.ValueChanged, nudDyDirection.ValueChanged, nudSyDirection.ValueChanged, nudDxTop.ValueChanged, nudSxTop.ValueChanged, _
        nudDyTop.ValueChanged, nudSyTop.ValueChanged, nudDBottomReinf.ValueChanged, nudDTopReinf.ValueChanged, nudSBottomReinf.ValueChanged, _
        nudSTopReinf.ValueChanged, tcBaseReinf.SelectedIndexChanged

        If Not ChangeFromCode Then BaseReinfOnOff()

    End Sub

    Private Sub LoadMySettingData()

        ' s names the section being loaded, so the error message shows where loading stopped.
        Dim s As String = ""
        ' Any exception skips the rest of this block and goes to the message box, but the two
        ' refresh calls after End Try still run.
        Try

            'rebar type
            s = "rebartype"
            ' A negative stored index falls back to the first rebar type. An index past the end of
            ' the list throws and goes to the outer Catch.
            If Not My.Settings.CbxRebarType < 0 Then CbxRebarType.SelectedIndex = My.Settings.CbxRebarType Else CbxRebarType.SelectedIndex = 0

            If My.Settings.ReinfList IsNot Nothing Then
                'load reinforcement settings
                s = "GridReinfParams"
                ' The grid is emptied first, so its rows come only from the saved list.
                GridReinfParams.Rows.Clear()

                Dim st As String
                For Each st In My.Settings.ReinfList
                    ' Each record has at least 12 fields split on "|": diameter, spacing and area,
                    ' then the All, Top, Bottom, X, Y, XTop, XBottom, YTop and YBottom flags in
                    ' fields 3 to 11.
                    Dim read() As String = st.Split("|")
                    GridReinfParams.Rows.Add(1)

                    If GridReinfParams.Visible Then
                        ' BeginEdit works on the current cell, so a visible grid without one gets
                        ' the first cell before editing starts.
                        If GridReinfParams.CurrentCell Is Nothing Then GridReinfParams.CurrentCell = GridReinfParams(0, 0)
                    End If
                    GridReinfParams.BeginEdit(False)

                    ' The stored numbers are divided by the unit multipliers to get display units.
                    ' CDbl parses with the current culture, and a bad number throws to the outer
                    ' Catch, which stops all further loading.
                    GridReinfParams(0, GridReinfParams.RowCount - 1).Value = CDbl(read(0)) / Units.RebarDiaMultiplier
                    GridReinfParams(1, GridReinfParams.RowCount - 1).Value = CDbl(read(1)) / Units.RebarDistanceMultiplier
                    GridReinfParams(2, GridReinfParams.RowCount - 1).Value = CDbl(read(2)) / Units.ReinfAreaMultiplier

                    ' A short record or a missing column throws here, and the error is swallowed.
                    ' The row keeps its three numbers and any flags set before the failure, and
                    ' EndEdit is skipped for that row.
                    Try
                        Dim cbCell3 As DataGridViewCheckBoxCell = GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionTop").Index, GridReinfParams.RowCount - 1)
                        ' Only the exact text "True" checks a box; any other text, including
                        ' "true", leaves it unchecked.
                        If read(4) = "True" Then cbCell3.Value = True Else cbCell3.Value = False

                        Dim cbCell4 As DataGridViewCheckBoxCell = GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionBottom").Index, GridReinfParams.RowCount - 1)
                        If read(5) = "True" Then cbCell4.Value = True Else cbCell4.Value = False

                        Dim cbCell5 As DataGridViewCheckBoxCell = GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionX").Index, GridReinfParams.RowCount - 1)
                        If read(6) = "True" Then cbCell5.Value = True Else cbCell5.Value = False

                        Dim cbCell6 As DataGridViewCheckBoxCell = GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionY").Index, GridReinfParams.RowCount - 1)
                        If read(7) = "True" Then cbCell6.Value = True Else cbCell6.Value = False

                        Dim cbCell7 As DataGridViewCheckBoxCell = GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionXTop").Index, GridReinfParams.RowCount - 1)
                        If read(8) = "True" Then cbCell7.Value = True Else cbCell7.Value = False

                        Dim cbCell8 As DataGridViewCheckBoxCell = GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionXBottom").Index, GridReinfParams.RowCount - 1)
                        If read(9) = "True" Then cbCell8.Value = True Else cbCell8.Value = False

                        Dim cbCell9 As DataGridViewCheckBoxCell = GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionYTop").Index, GridReinfParams.RowCount - 1)
                        If read(10) = "True" Then cbCell9.Value = True Else cbCell9.Value = False

                        Dim cbCell10 As DataGridViewCheckBoxCell = GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionYBottom").Index, GridReinfParams.RowCount - 1)
                        If read(11) = "True" Then cbCell10.Value = True Else cbCell10.Value = False

                        Dim cbCell As DataGridViewCheckBoxCell = GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionAll").Index, GridReinfParams.RowCount - 1)
                        ' The All flag is read from field 3 but is written last, after the eight
                        ' layer flags.
                        If read(3) = "True" Then cbCell.Value = True Else cbCell.Value = False

                        GridReinfParams.EndEdit()
                    Catch ex As Exception
                    End Try

                Next
            End If


            'load constraints for all spans
            If My.Settings.ConstraintsList IsNot Nothing Then
                ' dgvIsChanging is raised while the constraint rows are written and lowered after
                ' they are done.
                dgvIsChanging = True

                s = "ConstraintsList"

                ' An empty saved list is replaced with two default rows of nine fields, and the
                ' defaults are stored back in My.Settings.ConstraintsList.
                If My.Settings.ConstraintsList.Count <= 0 Then
                    Dim cols As New System.Collections.Specialized.StringCollection
                    Dim defaultSt As String
                    defaultSt = "3|3|3|3|3|3|3|3|3"
                    cols.Add(defaultSt)
                    defaultSt = "4|4|4|4|4|4|4|4|4"
                    cols.Add(defaultSt)

                    My.Settings.ConstraintsList = cols
                End If

                dgvReinfConstr.Rows.Clear()
                Dim st As String
                For Each st In My.Settings.ConstraintsList
                    Dim read() As String = st.Split("|")

                    dgvReinfConstr.Rows.Add(1)
                    If dgvReinfConstr.Visible Then
                        If dgvReinfConstr.CurrentCell Is Nothing Then dgvReinfConstr.CurrentCell = dgvReinfConstr(0, 0)
                        dgvReinfConstr.BeginEdit(False)
                    End If
                    Debug.Print("constraints = " & st)

                    ' Only the first row is converted by GeoDistanceMultiplier; later rows keep
                    ' their stored text. Example: the defaults give the first row 3 divided by the
                    ' multiplier and the second row the plain text "4". This matches the headers
                    ' set below, which give only row 0 a distance unit.
                    If dgvReinfConstr.RowCount = 1 Then
                        dgvReinfConstr(0, dgvReinfConstr.RowCount - 1).Value = CDbl(read(0)) / Units.GeoDistanceMultiplier
                        dgvReinfConstr(1, dgvReinfConstr.RowCount - 1).Value = CDbl(read(1)) / Units.GeoDistanceMultiplier
                        dgvReinfConstr(2, dgvReinfConstr.RowCount - 1).Value = CDbl(read(2)) / Units.GeoDistanceMultiplier
                        dgvReinfConstr(3, dgvReinfConstr.RowCount - 1).Value = CDbl(read(3)) / Units.GeoDistanceMultiplier
                        dgvReinfConstr(4, dgvReinfConstr.RowCount - 1).Value = CDbl(read(4)) / Units.GeoDistanceMultiplier
                        dgvReinfConstr(5, dgvReinfConstr.RowCount - 1).Value = CDbl(read(5)) / Units.GeoDistanceMultiplier
                        dgvReinfConstr(6, dgvReinfConstr.RowCount - 1).Value = CDbl(read(6)) / Units.GeoDistanceMultiplier
                        dgvReinfConstr(7, dgvReinfConstr.RowCount - 1).Value = CDbl(read(7)) / Units.GeoDistanceMultiplier
                        dgvReinfConstr(8, dgvReinfConstr.RowCount - 1).Value = CDbl(read(8)) / Units.GeoDistanceMultiplier
                    Else
                        dgvReinfConstr(0, dgvReinfConstr.RowCount - 1).Value = read(0)
                        dgvReinfConstr(1, dgvReinfConstr.RowCount - 1).Value = read(1)
                        dgvReinfConstr(2, dgvReinfConstr.RowCount - 1).Value = read(2)
                        dgvReinfConstr(3, dgvReinfConstr.RowCount - 1).Value = read(3)
                        dgvReinfConstr(4, dgvReinfConstr.RowCount - 1).Value = read(4)
                        dgvReinfConstr(5, dgvReinfConstr.RowCount - 1).Value = read(5)
                        dgvReinfConstr(6, dgvReinfConstr.RowCount - 1).Value = read(6)
                        dgvReinfConstr(7, dgvReinfConstr.RowCount - 1).Value = read(7)
                        dgvReinfConstr(8, dgvReinfConstr.RowCount - 1).Value = read(8)
                    End If

                    ' Debug.Print output appears only in debug builds.
                    Debug.Print("readstring(8) = " & read(8))
                    Debug.Print("constraints 8 in table = " & dgvReinfConstr(8, dgvReinfConstr.RowCount - 1).Value)

                    dgvReinfConstr.EndEdit()
                Next

            End If

            ' The headers are set only when both rows exist. Row 0 gets a localized label with the
            ' distance unit in brackets, and row 1 gets a localized label with no unit.
            If dgvReinfConstr.RowCount >= 2 Then
                dgvReinfConstr.Rows(0).HeaderCell.Value = My.Resources.Resources.ResourceManager.GetString("strMaxLength_" & Resourcelang) & "[" & Units.GeoDistanceUnit & "]"
                dgvReinfConstr.Rows(1).HeaderCell.Value = My.Resources.Resources.ResourceManager.GetString("strMinRebar_" & Resourcelang)
            End If

            'base reinforcement
            dgvIsChanging = False
            ' The radio buttons are set from stored flags in this order, so the later assignments
            ' happen after the earlier ones.
            rbBaseAdditional.Checked = My.Settings.cbBaseAdditionalChecked
            rbNoBase.Checked = My.Settings.cbNoBaseChecked

            rbDifferentEach.Checked = My.Settings.cbDifferentforEachLayerChecked
            rbDifferentTopBottom.Checked = My.Settings.cbDifferentTopBottomChecked
            rbDifferentXY.Checked = My.Settings.cbDifferentXYChecked
            rbSameforAll.Checked = My.Settings.cbSameChecked

            'cover
            s = "nudcover"
            ' Stored values are divided by the unit multipliers. A result outside a spinner's
            ' Minimum to Maximum range throws, and the outer Catch then skips every later setting.
            NudCover.Value = My.Settings.CoverValue / Units.PropThicknessMultiplier

            'ndall
            s = "nudall"
            ' Each assignment below raises ValueChanged and so reaches
            ' ChangeBaseReinforcementDiameterSpacing, which calls BaseReinfOnOff unless
            ' ChangeFromCode is True.
            nudDAll.Value = My.Settings.Dall / Units.RebarDiaMultiplier
            nudSAll.Value = My.Settings.Sall / Units.RebarDistanceMultiplier

            'nudtop
            s = "nudtop"
            nudDTopReinf.Value = My.Settings.Dtop / Units.RebarDiaMultiplier
            nudSTopReinf.Value = My.Settings.S_top / Units.RebarDistanceMultiplier

            'nudbottom
            s = "nudbottom"
            nudDBottomReinf.Value = My.Settings.Dbottom / Units.RebarDiaMultiplier
            nudSBottomReinf.Value = My.Settings.Sbottom / Units.RebarDistanceMultiplier

            'nudx
            s = "nudx"
            nudDxDirection.Value = My.Settings.Dx / Units.RebarDiaMultiplier
            nudSxDirection.Value = My.Settings.Sx / Units.RebarDistanceMultiplier

            s = "nudy"
            nudDyDirection.Value = My.Settings.Dy / Units.RebarDiaMultiplier
            nudSyDirection.Value = My.Settings.Sy / Units.RebarDistanceMultiplier

            'nuxtop
            s = "nudxtop"
            nudDxTop.Value = My.Settings.Dxtop / Units.RebarDiaMultiplier
            nudSxTop.Value = My.Settings.Sxtop / Units.RebarDistanceMultiplier

            s = "nudxbottom"
            nudDxBottom.Value = My.Settings.Dxbottom / Units.RebarDiaMultiplier
            nudSxBottom.Value = My.Settings.Sxbottom / Units.RebarDistanceMultiplier

            'nudytop
            s = "nudytop"
            nudDyTop.Value = My.Settings.Dytop / Units.RebarDiaMultiplier
            nudSyTop.Value = My.Settings.Sytop / Units.RebarDistanceMultiplier

            s = "nudybottom"
            nudDyBottom.Value = My.Settings.Dybottom / Units.RebarDiaMultiplier
            nudSyBottom.Value = My.Settings.Sybottom / Units.RebarDistanceMultiplier

            ' The grid size is restored as text, unconverted, and the iteration limit goes
            ' straight into nudMaxIt.
            tbGrid.Text = My.Settings.tbGridSize
            nudMaxIt.Value = My.Settings.MaxIter

        Catch ex As Exception
            ' The message includes s, so it shows the last section that started loading.
            MsgBox(ex.Message & vbCrLf & ex.Source & vbCrLf & ex.StackTrace & ex.Data.ToString & vbCrLf & s)
        End Try

        ' These calls run even after a failure, so the dependent controls match whatever values
        ' were loaded.
        ChangeReinfDefinition()
        BaseReinfOnOff()

    End Sub

#End Region

End Class
