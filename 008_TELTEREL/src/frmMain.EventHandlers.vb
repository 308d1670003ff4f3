' Event handlers for the main form, which works on the open AxisVM model through AxApp, AxModel,
' AxLayers, AxLoadCases and AxLoadGroups. The dgLoads grid maps each imported load case to a load
' case and load group in the model. Its handlers find the matching LoadCaseOrganization record in
' the shared LoadCasesOrganization list through the row's clImport value, then write the chosen
' combo index into it. Other handlers export and import DXF files, pick a preview image for the
' distribution options, and store displacement values. The language combo sets ResourceEnding,
' which every resource lookup here appends to its key before LoadTexts reloads the captions.
' ChangeFromCode lets handlers ignore events raised while the form itself changes controls.
Imports System.IO
Imports AxisVM
Imports AxisVM.EProfileNumberOption
Imports AxisVM.EOriginPosition
Imports AxisVM.ELCombMode
Imports AxisVM.EMainFormTab
Imports AxisVM.EDXFVersion
Imports AxisVM.ELengthUnit
Imports AxisVM.EFileImportPlane
Imports AxisVM.EFileImportAs
Imports AxisVM.EFileImportMode
Imports AxisVM.ELayerType
Imports GeometRi
Imports System.Linq
Imports System.Reflection
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Welravik.Apps.Core

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "AxisVM definitions"
#End Region


    ''' <summary>
    ''' Keeps the load case tree and the combo boxes in step. A checked node pushes its state down
    ''' to its children. Only nodes that have a parent update their parent and add or remove their
    ''' own text in the combo boxes, so the text of a top-level node is never added.
    ''' </summary>
    Private Sub tvLoadCases_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvLoadCases.AfterCheck
        ' Skips everything while the form sets check states itself, so programmatic changes do not
        ' cascade or touch the combo boxes.
        If Not ChangeFromCode Then

            'if number of child nodes is > 0
            If e.Node.Nodes.Count > 0 Then
                'set all child nodes check state = target checkstate
                CheckAllChildren(e.Node)
            End If
            ' if node has a parent node
            If Not e.Node.Parent Is Nothing Then
                'check parent nodes check state
                CheckParent(e.Node.Parent)

                If e.Node.Checked Then
                    AddRemoveItemtoCbbs(e.Node.Text, True)
                Else
                    AddRemoveItemtoCbbs(e.Node.Text, False)
                End If


            End If
        End If
    End Sub
    ''' <summary>
    ''' Owner-draws one tab of tcMain with a background image and centred white text. The selected
    ''' tab gets the pressed image and every other tab gets the inactive one.
    ''' </summary>
    Private Sub tcMain_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim page As TabPage = tcMain.TabPages(e.Index)
        Dim rec As Rectangle = tcMain.GetTabRect(e.Index)
        'SELECT THE PRESSED IMAGE IF INDEX EQUALS TO SELECTED INDEX
        Dim img As Image = My.Resources.nav_bg_inactive
        Dim brush As SolidBrush = New SolidBrush(Color.White)
        Dim sf As StringFormat = New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        ' State is a flag set, so the Selected bit is tested with And rather than compared for
        ' equality.
        If (e.State And DrawItemState.Selected) <> 0 Then
            img = My.Resources.nav_bg_pressed

        End If
        ' Tabs on the left or right are drawn rotated about the tab centre, by 270 degrees for
        ' left and 90 for right. For a tab at Left 0, Top 40, Width 30, Height 100, the origin
        ' moves to (15, 90) and the rectangle becomes (-50, -15, 100, 30), so the text runs along
        ' the long side.
        If tcMain.Alignment = TabAlignment.Left Or tcMain.Alignment = TabAlignment.Right Then
            Dim rotateAngle As Single = 90
            If tcMain.Alignment = TabAlignment.Left Then rotateAngle = 270
            Dim cp As New PointF(rec.Left + rec.Width \ 2, rec.Top + rec.Height \ 2)
            e.Graphics.TranslateTransform(cp.X, cp.Y)
            e.Graphics.RotateTransform(rotateAngle)
            rec = New Rectangle(-rec.Height \ 2, -rec.Width \ 2, rec.Height, rec.Width)
        End If
        e.Graphics.DrawImage(img, rec)
        e.Graphics.DrawString(page.Text, e.Font, brush, rec, sf)
        ' Clears the rotation so the next tab is drawn in unrotated coordinates.
        e.Graphics.ResetTransform()
        ' Each access to a My.Resources image property returns a new Image, so the copy drawn here
        ' is disposed.
        img.Dispose()
        brush.Dispose()
    End Sub
    ''' <summary>
    ''' Opens the editor and drops down the list as soon as a load case or load group cell is
    ''' entered, so one click is enough to choose. Read-only cells and entries made by the form
    ''' itself are left alone.
    ''' </summary>
    Private Sub dgLoads_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgLoads.CellEnter
        If (dgLoads.Columns(e.ColumnIndex) Is dgLoads.Columns("clLoadCase") Or dgLoads.Columns(e.ColumnIndex) Is dgLoads.Columns("clLoadgroup")) And Not dgLoads.CurrentCell.ReadOnly And Not ChangeFromCode Then
            dgLoads.BeginEdit(True)
            Dim combobox As System.Windows.Forms.ComboBox = DirectCast(dgLoads.EditingControl, ComboBox)
            combobox.DroppedDown = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the committed value of the edited cell in the row's LoadCaseOrganization record.
    ''' Combo indices are stored as the model index; any index above the model's count becomes -1.
    ''' With 3 model load cases, index 4 gives -1 and index 3 stays 3. A value not found in the list
    ''' also yields -1 through IndexOf.
    ''' </summary>
    Private Sub dgLoads_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgLoads.CellValidated
        Dim LoadCaseOrg As LoadCaseOrganization
        LoadCaseOrg = LoadCasesOrganization.Find(Function(myObject) myObject.ImportedLoadCase = dgLoads("clImport", dgLoads.CurrentCell.RowIndex).Value)

        ' The edited value is the one the cell gets: Mono raises this event before it stores the value.
        If dgLoads.Columns(dgLoads.CurrentCell.ColumnIndex).Name = "clNewName" Then
            LoadCaseOrg.NewName = dgLoads.CurrentCell.EditedFormattedValue
            ' ImportLoadCaseName is the autocomplete source for the clNewName editor, so names
            ' typed once are offered again in later rows.
            ImportLoadCaseName.Add(LoadCaseOrg.NewName)
        ElseIf dgLoads.Columns(dgLoads.CurrentCell.ColumnIndex).Name = "clLoadCase" Then
            Dim combobox As DataGridViewComboBoxColumn = DirectCast(dgLoads.Columns("clLoadCase"), DataGridViewComboBoxColumn)
            If combobox.Items.IndexOf(dgLoads.CurrentCell.EditedFormattedValue) > AxLoadCases.Count Then
                LoadCaseOrg.LoadCaseinModel = -1
            Else
                LoadCaseOrg.LoadCaseinModel = combobox.Items.IndexOf(dgLoads.CurrentCell.EditedFormattedValue)
            End If
        ElseIf dgLoads.Columns(dgLoads.CurrentCell.ColumnIndex).Name = "clLoadgroup" Then
            Dim combobox As DataGridViewComboBoxColumn = DirectCast(dgLoads.Columns("clLoadgroup"), DataGridViewComboBoxColumn)
            If combobox.Items.IndexOf(dgLoads.CurrentCell.EditedFormattedValue) > AxLoadGroups.Count Then
                LoadCaseOrg.LoadGroupinModel = -1
            Else
                LoadCaseOrg.LoadGroupinModel = combobox.Items.IndexOf(dgLoads.CurrentCell.EditedFormattedValue)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hooks the shared editing control each time a cell editor appears. The combo editor for load
    ''' cases and groups reports selection changes at once, and the clNewName text editor gets name
    ''' suggestions.
    ''' </summary>
    Private Sub dgLoads_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgLoads.EditingControlShowing
        If dgLoads.Columns(dgLoads.CurrentCell.ColumnIndex).Name = "clLoadCase" Or dgLoads.Columns(dgLoads.CurrentCell.ColumnIndex).Name = "clLoadgroup" Then
            Dim combo As ComboBox = DirectCast(e.Control, ComboBox)
            If combo IsNot Nothing Then
                ' Remove an existing event-handler, if present, to avoid 
                ' adding multiple handlers when the editing control is reused.
                RemoveHandler combo.SelectedIndexChanged, AddressOf ComboBoxLC_SelectedIndexChanged

                ' Add the event handler.
                AddHandler combo.SelectedIndexChanged, AddressOf ComboBoxLC_SelectedIndexChanged
            End If
        End If

        ' Autocomplete draws from ImportLoadCaseName, which CellValidated fills with each accepted
        ' new name.
        If dgLoads.Columns(dgLoads.CurrentCell.ColumnIndex).Name = "clNewName" Then
            Dim tb As TextBox = TryCast(e.Control, TextBox)
            If tb IsNot Nothing Then
                tb.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                tb.AutoCompleteSource = AutoCompleteSource.CustomSource
                tb.AutoCompleteCustomSource = ImportLoadCaseName
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds six fixed entries to the given autocomplete collection.
    ''' </summary>
    Public Sub addItems(ByVal col As AutoCompleteStringCollection)
        col.Add("Product 1")
        col.Add("Product 2")
        col.Add("Product 3")
        col.Add("Product 4")
        col.Add("Product 5")
        col.Add("Product 6")
    End Sub
    ''' <summary>
    ''' Updates the record and the row while the user changes the selection, before the cell is
    ''' validated. In the load case column, index 0 unlocks the new name and load group cells and
    ''' selects the first group. Indices 1 to AxLoadCases.Count take that load case's own group and
    ''' lock both cells grey. Higher indices set both model values to -1, clear both cells and lock
    ''' them. With 5 model load cases, index 6 locks the row and index 2 shows the group item at
    ''' get_GroupID(2).
    ''' </summary>
    Private Sub ComboBoxLC_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim cbb As ComboBox = DirectCast(sender, ComboBox)
        Dim LoadCaseOrg As LoadCaseOrganization
        LoadCaseOrg = LoadCasesOrganization.Find(Function(myObject) myObject.ImportedLoadCase = dgLoads("clImport", dgLoads.CurrentCell.RowIndex).Value)
        If dgLoads.Columns(dgLoads.CurrentCell.ColumnIndex).Name = "clLoadCase" Then
            ' Assigned first so the in-range branches keep it; only the branch above the count
            ' overwrites it with -1.
            LoadCaseOrg.LoadCaseinModel = cbb.SelectedIndex
            If cbb.SelectedIndex > AxLoadCases.Count Then
                LoadCaseOrg.LoadCaseinModel = -1
                LoadCaseOrg.LoadGroupinModel = -1
                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clNewName").Value = ""
                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clLoadgroup").Value = ""

                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clLoadgroup").ReadOnly = True
                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clNewName").ReadOnly = True

                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clLoadgroup").Style.BackColor = Color.LightGray
                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clNewName").Style.BackColor = Color.LightGray
            ElseIf cbb.SelectedIndex = 0 Then
                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clLoadgroup").ReadOnly = False
                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clNewName").ReadOnly = False

                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clLoadgroup").Style.BackColor = Color.White
                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clNewName").Style.BackColor = Color.White
                Dim comboboxLG As DataGridViewComboBoxColumn = DirectCast(dgLoads.Columns("clLoadgroup"), DataGridViewComboBoxColumn)
                dgLoads("clLoadgroup", dgLoads.CurrentCell.RowIndex).Value = comboboxLG.Items(0)

                LoadCaseOrg.LoadGroupinModel = 0

                Return
            Else
                Dim comboboxLG As DataGridViewComboBoxColumn = DirectCast(dgLoads.Columns("clLoadgroup"), DataGridViewComboBoxColumn)
                ' The group combo item at the load case's group ID is shown, so the group combo's
                ' item positions are read as group IDs.
                dgLoads("clLoadgroup", dgLoads.CurrentCell.RowIndex).Value = comboboxLG.Items(AxLoadCases.get_GroupID(cbb.SelectedIndex))
                LoadCaseOrg.LoadGroupinModel = AxLoadCases.get_GroupID(cbb.SelectedIndex)

                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clNewName").Value = ""

                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clLoadgroup").ReadOnly = True
                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clNewName").ReadOnly = True

                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clLoadgroup").Style.BackColor = Color.LightGray
                dgLoads.Rows(dgLoads.CurrentCell.RowIndex).Cells("clNewName").Style.BackColor = Color.LightGray
            End If
        End If
        ' In the load group column, indices below AxLoadGroups.Count are stored as they are; the
        ' rest become -1.
        If dgLoads.Columns(dgLoads.CurrentCell.ColumnIndex).Name = "clLoadgroup" Then

            If cbb.SelectedIndex < AxLoadGroups.Count Then
                LoadCaseOrg.LoadGroupinModel = cbb.SelectedIndex
            Else
                LoadCaseOrg.LoadGroupinModel = (-1)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Exports the model to a DXF file the user picks, starting in the model's folder. On OK it
    ''' switches AxisVM to the geometry tab and turns 3D object contours on and mesh symbols off in
    ''' the active window. It then exports as R12 in metres with scale 1.
    ''' </summary>
    Private Sub btnDXFexp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDXFexp.Click
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.CheckFileExists = False
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.DefaultExt = "dxf"
        SaveFileDialog1.Filter = "DXF files (*.dxf)|*.dxf|All files (*.*)|*.*"
        SaveFileDialog1.FilterIndex = 0
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.CreatePrompt = False
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(AxModel.FileName)

        Dim DialogResult1 As DialogResult
        DialogResult1 = SaveFileDialog1.ShowDialog

        If (DialogResult1 = System.Windows.Forms.DialogResult.OK) Then

            AxApp.MainFormTab = mftGeometry

            Dim axwindow As AxisVMWindow
            axwindow = AxModel.Windows.ActiveWindow

            Dim axDisplayOptionsII As RShowSymbols
            Dim axDisplayOptionsIII As RShowLabels
            Dim axDisplayOptionsIV As RShowSwitches
            ' The three display option structures are filled by reference. Only the symbols
            ' structure is changed; labels and switches are written back as read.
            axwindow.GetDisplayOptions(axDisplayOptionsII, axDisplayOptionsIII, axDisplayOptionsIV)
            axDisplayOptionsII.ObjectContours3D = ELongBoolean.lbTrue
            axDisplayOptionsII.ShowGraphicSymbols.Mesh = ELongBoolean.lbFalse
            axwindow.SetDisplayOptions(axDisplayOptionsII, axDisplayOptionsIII, axDisplayOptionsIV)

            Dim result As Integer
            result = AxModel.ExportToDXF(SaveFileDialog1.FileName, dxfR12, lu_m, 1)

            ' meDXFmoduleNotAvailable (-100013) is the result this code reports as the DXF module not
            ' being available. Any other negative result is reported as a general export error.
            If result = EModelError.meDXFmoduleNotAvailable Then
                MsgBox(My.Resources.ResourceManager.GetString("str_dxfmodulenotavailable" & ResourceEnding))
            ElseIf result < 0 Then
                MsgBox(My.Resources.ResourceManager.GetString("str_errorexportingdxf" & ResourceEnding))
            Else
            End If

        Else
            'do nothing
        End If
    End Sub

    ''' <summary>
    ''' Imports a DXF chosen by the user as a background layer in overwrite mode on the XY plane, in
    ''' metres, scale 1, without hatches and from all layers. Inside BeginUpdate and EndUpdate it
    ''' walks the AxisVM-type layers. The three layers whose names match localized resources get the
    ''' colour value 136*65536 + 142*256 + 152 = 8,949,400 and a dashed, solid or no-draw pen; every
    ''' other AxisVM-type layer is deleted. After a deletion the counter steps back one, so the same
    ''' index is checked again for the layer now in that slot. For example, deleting layer 2 of 4
    ''' makes the next pass check index 2 again. Layers of any other type are kept.
    ''' </summary>
    Private Sub btnDXFimp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDXFimp.Click
        ' Any runtime error jumps to Err_Handler. The numeric statement labels in the body let Erl
        ' report the last label reached before the failure.
        On Error GoTo Err_Handler
        AxApp.Visible = ELongBoolean.lbFalse

1:      OpenFileDialog1.CheckFileExists = True
2:      OpenFileDialog1.CheckPathExists = True
3:      OpenFileDialog1.DefaultExt = ".dxf"
4:      OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(AxModel.FileName)
5:      OpenFileDialog1.FileName = ""
6:      OpenFileDialog1.Filter = "DXF files (*.dxf)|*.dxf|All files (*.*)|*.*"
7:      OpenFileDialog1.FilterIndex = 0

8:      Dim DialogResult1 As DialogResult
9:      DialogResult1 = OpenFileDialog1.ShowDialog

10:     If (DialogResult1 = System.Windows.Forms.DialogResult.OK) Then

11:         Dim params As RDXFimportParameters

12:         params.ActivateDXFonAllDrawings = ELongBoolean.lbTrue
13:         params.BasePlane = fipPlaneXY
14:         params.CoordinateScaleFactor = 1.0
15:         params.CoordinateUnit = lu_m
16:         params.ImportAs = fiaBackgroundLayer
17:         params.ImportHatch = ELongBoolean.lbFalse
18:         params.ImportMode = fimOverwrite
19:         params.VisibleLayersOnly = ELongBoolean.lbFalse

20:         If OpenFileDialog1.FileName <> "" Then
21:             Dim result As Integer = AxModel.ImportDXF(OpenFileDialog1.FileName, params)

22:             If result = EModelError.meDXFmoduleNotAvailable Then
23:                 MsgBox(My.Resources.ResourceManager.GetString("str_dxfmodulenotavailable" & ResourceEnding))
24:                 Exit Sub
                ElseIf result < 0 Then
26:                 MsgBox(My.Resources.ResourceManager.GetString("str_errorimportingdxf" & ResourceEnding))

27:                 Exit Sub
                End If
29:
            End If

30:         AxModel.BeginUpdate()

31:         Dim LayerId As Integer
32:         LayerId = 1
33:         While LayerId <= AxLayers.Count
34:             If AxLayers.get_LayerType(LayerId) = ltAxisVM Then
35:                 If AxLayers.get_Name(LayerId) = My.Resources.ResourceManager.GetString("str_auflager" & ResourceEnding) Then
36:                     AxLayers.set_Colour(LayerId, 136 * 256 * 256 + 142 * 256 + 152)
37:                     AxLayers.set_PenStyle(LayerId, ELayerPenStyle.lpsDash)
38:
                    ElseIf AxLayers.get_Name(LayerId) = My.Resources.ResourceManager.GetString("str_profile" & ResourceEnding) Then
39:                     AxLayers.set_Colour(LayerId, 136 * 256 * 256 + 142 * 256 + 152)
40:                     AxLayers.set_PenStyle(LayerId, ELayerPenStyle.lpsSolid)
41:
                    ElseIf AxLayers.get_Name(LayerId) = My.Resources.ResourceManager.GetString("str_rander" & ResourceEnding) Then
42:                     AxLayers.set_Colour(LayerId, 136 * 256 * 256 + 142 * 256 + 152)
43:                     AxLayers.set_PenStyle(LayerId, ELayerPenStyle.lpsNoDraw)
44:
                    Else
45:                     AxLayers.DeleteLayer(LayerId)
46:                     LayerId = LayerId - 1
47:
                    End If
48:
                End If

49:             LayerId = LayerId + 1
50:
            End While

51:         AxModel.EndUpdate()
52:         AxModel.SelectAll(ELongBoolean.lbFalse)
            ' Clears the selection and switches to perspective before the refresh, so the imported
            ' background is shown in 3D.
            AxModel.View = EView.vPerspective
53:         AxModel.Refresh()
            ' AxisVM is shown again only at the end of this branch.
            AxApp.Visible = ELongBoolean.lbTrue
54:
        End If

        ' Ends the normal path so it does not run into the error handler.
        Exit Sub

Err_Handler:
        ' The message shows the error number, description, the last numeric label reached, the
        ' error source and this method's name taken through reflection.
        MsgBox("Error: " & Err().Number & vbCrLf & "Description: " & Err().Description & vbCrLf & "Error Line: " & Err().Erl & vbCrLf & Err().Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod.Name)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Rejects a new name that already exists among the model's load cases. Cancelling keeps the
    ''' focus in the cell, so CellValidated does not run and the name is neither stored nor added to
    ''' the suggestions.
    ''' </summary>
    Private Sub dgLoads_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles dgLoads.CellValidating
        If dgLoads.Columns(dgLoads.CurrentCell.ColumnIndex).Name = "clNewName" Then
            If LoadNameExistsinAxisVMLoadCases(e.FormattedValue.ToString) Then
                MsgBox(My.Resources.ResourceManager.GetString("str_lastfallnameexistiertbereits" & ResourceEnding))
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all seven option buttons. It reads their current states rather than the
    ''' sender, so the two events raised by each switch give the same result. The distribution mode
    ''' chooses the image family, and rbTotal chooses between the plain image and the variant ending
    ''' in an underscore. For example, rbMeshSize without rbTotal shows TELTEREL_Netz_, while
    ''' rbDetailed ignores rbTotal.
    ''' </summary>
    Private Sub rbDetailed_CheckedChanged_1(ByVal sender As Object, ByVal e As EventArgs) Handles rbUserDef.CheckedChanged, rbTotalLenght.CheckedChanged, rbTotal.CheckedChanged, rbPosNeg.CheckedChanged, rbMeshSize.CheckedChanged, rbDurchschnitt.CheckedChanged, rbDetailed.CheckedChanged
        If rbDetailed.Checked Then
            pbVerteilung.Image = My.Resources.TELTEREL_exakt
        ElseIf rbTotalLenght.Checked Then
            If rbTotal.Checked Then
                pbVerteilung.Image = My.Resources.TELTEREL_Mittelwert
            Else
                pbVerteilung.Image = My.Resources.TELTEREL_Mittelwert_
            End If
        ElseIf rbMeshSize.Checked Then
            If rbTotal.Checked Then
                pbVerteilung.Image = My.Resources.TELTEREL_Netz
            Else
                pbVerteilung.Image = My.Resources.TELTEREL_Netz_
            End If
        Else
            If rbTotal.Checked Then
                pbVerteilung.Image = My.Resources.TELTEREL_Teilung
            Else
                pbVerteilung.Image = My.Resources.TELTEREL_Teilung_
            End If
        End If

        ' The user-defined input is shown only for rbUserDef, and both group boxes only for
        ' rbDurchschnitt.
        tbUserDef.Visible = rbUserDef.Checked
        gbKonstant.Visible = rbDurchschnitt.Checked
        gbWandsegment.Visible = rbDurchschnitt.Checked
    End Sub

    ''' <summary>
    ''' One handler serves six numeric fields. The sender decides whether the export or the import
    ''' triple is reread, and all three values of that triple are copied, so the stored values
    ''' always match the controls.
    ''' </summary>
    Private Sub nudImpX_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudImpY.ValueChanged, nudImpX.ValueChanged, nudImpZ.ValueChanged, nudExpX.ValueChanged, nudExpY.ValueChanged, nudExpZ.ValueChanged
        If sender Is nudExpX Or sender Is nudExpY Or sender Is nudExpZ Then
            ExpXDisplacement = Convert.ToDouble(nudExpX.Value)
            ExpYDisplacement = Convert.ToDouble(nudExpY.Value)
            ExpZDisplacement = Convert.ToDouble(nudExpZ.Value)
        Else
            ImpXDisplacement = Convert.ToDouble(nudImpX.Value)
            ImpYDisplacement = Convert.ToDouble(nudImpY.Value)
            ImpZDisplacement = Convert.ToDouble(nudImpZ.Value)
        End If
    End Sub

    ''' <summary>
    ''' Appends the current text of any of the four load case name boxes to ExportLoadCaseName on
    ''' every validation, whether or not the text changed.
    ''' </summary>
    Private Sub tbLoadCase_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles tbZusatzPLoadCase.Validated, tbEigengewichtPLoadCase.Validated, tbZusatzLLoadCase.Validated, tbEigengewichtLLoadCase.Validated
        Dim tb As TextBox = DirectCast(sender, TextBox)
        ExportLoadCaseName.Add(tb.Text)
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
    End Sub

    ''' <summary>
    ''' Checks each top-level node. Each change raises AfterCheck, which passes the state down to
    ''' the node's children.
    ''' </summary>
    Private Sub btnAlle_Click(sender As Object, e As EventArgs) Handles btnAlle.Click
        For Each tn As TreeNode In tvLoadCases.Nodes
            tn.Checked = True
        Next

    End Sub
    ''' <summary>
    ''' Unchecks each top-level node, with AfterCheck passing the state down in the same way.
    ''' </summary>
    Private Sub btnKeine_Click(sender As Object, e As EventArgs) Handles btnKeine.Click
        For Each tn As TreeNode In tvLoadCases.Nodes
            tn.Checked = False
        Next
    End Sub

    Private Sub tpLastexport_Click(sender As Object, e As EventArgs) Handles tpLastexport.Click

    End Sub

    ''' <summary>
    ''' Shows the info dialog with the localized title, this assembly's version, the release notes
    ''' and the AxisVM executable path.
    ''' </summary>
    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        AppInfo.ShowInfo(Me,
                        My.Resources.ResourceManager.GetString("strMainFormTitle" & ResourceEnding),
                        System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString(),
                        My.Resources.ReleaseNotes,
                        AxApp.FullExePath,
                        False)
    End Sub

    ''' <summary>
    ''' Thickens the info button border to 2 while the pointer is over it and sets it back to 1 when
    ''' the pointer leaves.
    ''' </summary>
    Private Sub btnInfo_MouseEnter(sender As Object, e As EventArgs)
        btnInfo.FlatAppearance.BorderSize = 2
    End Sub

    Private Sub btnInfo_MouseLeave(sender As Object, e As EventArgs)
        btnInfo.FlatAppearance.BorderSize = 1
    End Sub

    ''' <summary>
    ''' Maps the language combo index to the resource key suffix: 0 to 4 give _DE, _FR, _CZ, _SK and
    ''' _PL, and any other index, including -1 for no selection, gives _EN. Lookups then use keys
    ''' such as "str_errorexportingdxf_FR", and LoadTexts reloads the form's texts with the new
    ''' suffix.
    ''' </summary>
    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged
        If cbSprache.SelectedIndex = 0 Then
            ResourceEnding = "_DE"
        ElseIf cbSprache.SelectedIndex = 1 Then
            ResourceEnding = "_FR"
        ElseIf cbSprache.SelectedIndex = 2 Then
            ResourceEnding = "_CZ"
        ElseIf cbSprache.SelectedIndex = 3 Then
            ResourceEnding = "_SK"
        ElseIf cbSprache.SelectedIndex = 4 Then
            ResourceEnding = "_PL"
        Else
            ResourceEnding = "_EN"
        End If

        LoadTexts()


    End Sub

    Private Sub cbRt_CheckedChanged(sender As Object, e As EventArgs) Handles cbRt.CheckedChanged
    End Sub

    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        ' Opens the support link from AppsResourceManager with the shell's default handler.
        Process.Start(AppsResourceManager.GetSupportLink())
    End Sub

    ' Konvertieren eines Objekts vom Typ "RPoint3d" in ein Objekt vom Typ "MyRPoint3d"
    Private Function ConvertToMyRPoint3d(ByVal x As Double, ByVal y As Double, ByVal z As Double) As MyRPoint3d
        ' Builds the point from three separate coordinates, so callers pass the components.
        Dim p As MyRPoint3d = New MyRPoint3d()
        p.x = x
        p.y = y
        p.z = z

        Return p
    End Function


    ' Konvertieren eines Objekts vom Typ "MyRPoint3d" in ein Objekt vom Typ "RPoint3d"
    Private Function ConvertToRPoint3d(ByVal p As MyRPoint3d) As RPoint3d
        ' Copies the three components into a new RPoint3d, the point type the AxisVM calls take.
        Return New RPoint3d() With {
            .x = p.x,
            .y = p.y,
            .z = p.z
        }
    End Function

    ''' <summary>
    ''' The Finally block makes sure the base form is disposed even when disposing the components
    ''' container throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
