' Handles part of the main form's reinforcement input: a list of bar diameter and spacing rows in
' GridReinfParams, and an optional base reinforcement set per layer and direction. The list is
' written to and read from XML through XmlSerializer with BewListXML and ReinfItemXML, converting
' between the grid's display units and internal units with the Units multipliers. BaseReinfOnOff
' copies the values of the selected base-reinforcement tab into the eight per-layer controls,
' converts them, derives area per unit width and stores it in the form's base reinforcement fields
' before calling RecalculateReinfValues. The help table, save and load handlers only have bodies
' in DEBUG builds, and the whole block compiles only when _UNIT_ is undefined.
Imports System.Xml.Serialization
Imports System.IO
Imports System.Collections.Concurrent
Imports Welravik.Base
Imports System.ComponentModel
Imports AxisVM
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#If Not _UNIT_ Then


    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        #If DEBUG Then
        ' Builds a lookup table of reinforcement area per unit width for every pair of bar
        ' diameter and spacing. The two arrays are in internal units and are divided by the Units
        ' multipliers only for display.
        Dim NewForm As New frmHelp
        ' Eleven diameters map to table rows 4 to 14, so row r uses index r - 4.
        Dim grLänge() As Double = {0.006, 0.008, 0.01, 0.012, 0.014, 0.016, 0.018, 0.02, 0.022, 0.026, 0.03}
        ' Ten spacings map to table columns 2 to 11, so column c uses index c - 2.
        Dim grBreite() As Double = {1.0, 0.5, 0.3, 0.25, 0.2, 0.15, 0.125, 0.1, 0.075, 0.05}


        NewForm.myCaller = Me


        NewForm.Label1.Text = My.Resources.Resources.ResourceManager.GetString("Label1_Text_" & Resourcelang) & "[" & Units.RebarDistanceUnit & "]"
        NewForm.Label2.Text = My.Resources.Resources.ResourceManager.GetString("lbl2Help_" & Resourcelang)
        NewForm.Label3.Text = My.Resources.Resources.ResourceManager.GetString("lbl3Help_" & Resourcelang) & "[" & Units.RebarDiaUnit & "]"

        NewForm.Text = My.Resources.Resources.ResourceManager.GetString("frmHelp_Text_" & Resourcelang)

        ' The help grid gets a single row, and every cell of that row is set to True below.
        NewForm.GridReinfParams.Rows.Add(1)

        For Each ColumnCurrent As DataGridViewColumn In NewForm.GridReinfParams.Columns

            NewForm.GridReinfParams.Item(ColumnCurrent.Index, 0).Value = True

            ColumnCurrent.HeaderText = My.Resources.Resources.ResourceManager.GetString(ColumnCurrent.Name & "_HeaderText_" & Resourcelang)
            ' Column visibility copies the main grid's column of the same name, so the help grid
            ' shows the same option columns.
            ColumnCurrent.Visible = GridReinfParams.Columns.Item(ColumnCurrent.Name).Visible
        Next


        For Each kontrollelemente As Control In NewForm.TableLayoutPanel1.Controls

            If TypeOf kontrollelemente Is CheckBox Then

                Dim kontroll As CheckBox = kontrollelemente
                Dim RowIndex As Integer
                Dim ColumnIndex As Integer

                RowIndex = NewForm.TableLayoutPanel1.GetRow(kontroll)
                ColumnIndex = NewForm.TableLayoutPanel1.GetColumn(kontroll)
                ' Column 0 holds the diameter headers; for example row 4 gets grLänge(0) = 0.006
                ' divided by RebarDiaMultiplier and rounded to RebarDiaDec places.
                If ColumnIndex = 0 And RowIndex >= 4 And RowIndex <= 14 Then
                    kontroll.Text = Math.Round(grLänge(RowIndex - 4) / Units.RebarDiaMultiplier, Units.RebarDiaDec)
                End If
                ' Row 2 holds the spacing headers; for example column 2 gets grBreite(0) = 1.0
                ' divided by RebarDistanceMultiplier.
                If RowIndex = 2 And ColumnIndex >= 2 And ColumnIndex <= 11 Then
                    kontroll.Text = Math.Round(grBreite(ColumnIndex - 2) / Units.RebarDistanceMultiplier, Units.RebarDistanceDec)
                End If
                If RowIndex >= 4 And RowIndex <= 14 And ColumnIndex >= 2 And ColumnIndex <= 11 Then
                    Dim barDiameter As Double
                    Dim barSpacing As Double
                    Dim barArea As Double

                    ' Diameter and spacing are read back from the header checkboxes' Text and
                    ' scaled to internal units again, so each cell uses the rounded values shown
                    ' in the headers rather than the array values.
                    barDiameter = NewForm.TableLayoutPanel1.GetControlFromPosition(0, RowIndex).Text * Units.RebarDiaMultiplier
                    barSpacing = NewForm.TableLayoutPanel1.GetControlFromPosition(ColumnIndex, 2).Text * Units.RebarDistanceMultiplier

                    ' Area per unit width is π(d/2)²/s; with d = 0.006 and s = 1.0 this gives
                    ' about 2.827E-05 before it is divided by ReinfAreaMultiplier for display.
                    barArea = (barDiameter / 2) ^ 2 * Math.PI / barSpacing
                    kontroll.Text = Math.Round(barArea / Units.ReinfAreaMultiplier, Units.ReinfAreaDec)

                    ' The tooltip repeats the diameter and spacing behind each cell, because the
                    ' cell itself shows only the area.
                    ToolTip1.SetToolTip(kontroll, _
                                        "Ø = " & Math.Round(barDiameter / Units.RebarDiaMultiplier, Units.RebarDiaDec) & " " & Units.RebarDiaUnit & _
                                        " | s = " & Math.Round(barSpacing / Units.RebarDistanceMultiplier, Units.RebarDistanceDec) & " " & Units.RebarDistanceUnit)
                End If
            End If
        Next

        ' The dialog is modal, so the reference is cleared only after the user has closed it.
        NewForm.ShowDialog()
        NewForm = Nothing
        #End If
    End Sub

    Private Sub GridReinfParams_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles GridReinfParams.SortCompare
        ' Only the first three columns get a result. Values compare as Double, and a cell without a
        ' value throws on ToString.
        If e.Column.Index = 0 Or e.Column.Index = 1 Or e.Column.Index = 2 Then
            e.SortResult = CDbl(e.CellValue1.ToString).CompareTo(CDbl(e.CellValue2.ToString))
        End If
        ' Handled is set for every column, so the grid's built-in comparison never runs.
        e.Handled = True
    End Sub

    Private Sub btnSaveBew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveBew.Click
        #If DEBUG Then

        Dim dlgSave As New SaveFileDialog
        Dim xmlSer As New XmlSerializer(GetType(BewListXML))
        Dim txtWriter As System.IO.Stream
        Dim s As DialogResult
        Dim bewliste As BewListXML

9:      dlgSave.AddExtension = True
        dlgSave.CheckFileExists = False
        dlgSave.CheckPathExists = True
        dlgSave.DefaultExt = "xml"
        dlgSave.Filter = "Xml files (*.xml)|*.xml|All files (*.*)|*.*"
        dlgSave.FileName = ""
        dlgSave.CreatePrompt = False
        ' The dialog starts in the folder of the current model file.
        dlgSave.InitialDirectory = System.IO.Path.GetDirectoryName(AxisVMVariables.AxModel.FileName)
        s = dlgSave.ShowDialog

        ' Only OK goes on to open the file; Cancel returns without a message, and any other result
        ' shows the error.
        If s = Windows.Forms.DialogResult.OK Then
            Try
                txtWriter = dlgSave.OpenFile()
            Catch ex As Exception
                MsgBox("error saving xml")
                Exit Sub
            End Try
        ElseIf s = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            MsgBox("error saving xml")
            Exit Sub
        End If

        bewliste = New BewListXML

        bewliste.Reinfs = New List(Of ReinfItemXML)

        For Each y As DataGridViewRow In GridReinfParams.Rows
            ' Rows that carry an error text are left out of the saved list.
            If y.ErrorText = "" Then
                Dim BewehrungDia As Double
                Dim BewehrungSpacing As Double
                Dim BewBool As Boolean
                Dim BewToplayer As Boolean
                Dim BewBottomlayer As Boolean
                Dim BewX As Boolean
                Dim BewY As Boolean
                Dim BewXTop As Boolean
                Dim BewXBottom As Boolean
                Dim BewYTop As Boolean
                Dim BewYBottom As Boolean
                Dim Bewehrung As ReinfItemXML

                Bewehrung = New ReinfItemXML

                ' Display values are multiplied into internal units before storing; loading
                ' divides by the same multipliers, so a file saved with one unit setting loads
                ' correctly under another.
                BewehrungSpacing = CDbl(y.Cells(GridReinfParams.Columns("ColumnSpacing").Index).Value) * Units.RebarDistanceMultiplier
                BewehrungDia = CDbl(y.Cells(GridReinfParams.Columns("ColumnDiameter").Index).Value) * Units.RebarDiaMultiplier
                ' Checkbox cells convert to Boolean implicitly, and a cell whose Value is Nothing
                ' converts to False.
                BewBool = y.Cells(GridReinfParams.Columns("ColumnOptionAll").Index).Value
                BewToplayer = y.Cells(GridReinfParams.Columns("ColumnOptionTop").Index).Value
                BewBottomlayer = y.Cells(GridReinfParams.Columns("ColumnOptionBottom").Index).Value
                BewX = y.Cells(GridReinfParams.Columns("ColumnOptionX").Index).Value
                BewY = y.Cells(GridReinfParams.Columns("ColumnOptionY").Index).Value
                BewXTop = y.Cells(GridReinfParams.Columns("ColumnOptionXTop").Index).Value
                BewXBottom = y.Cells(GridReinfParams.Columns("ColumnOptionXBottom").Index).Value
                BewYTop = y.Cells(GridReinfParams.Columns("ColumnOptionYTop").Index).Value
                BewYBottom = y.Cells(GridReinfParams.Columns("ColumnOptionYBottom").Index).Value

                Bewehrung.ReinfAll = BewBool
                Bewehrung.ReinfTop = BewToplayer
                Bewehrung.ReinfBottom = BewBottomlayer
                Bewehrung.ReinfX = BewX
                Bewehrung.ReinfY = BewY
                Bewehrung.ReinfXTop = BewXTop
                Bewehrung.ReinfXBottom = BewXBottom
                Bewehrung.ReinfYTop = BewYTop
                Bewehrung.ReinfYBottom = BewYBottom

                Bewehrung.Abstand = BewehrungSpacing
                Bewehrung.Durchmesser = BewehrungDia

                bewliste.Reinfs.Add(Bewehrung)
            End If
        Next

        ' The list is serialized even when no row qualifies, which gives a file with an empty
        ' Reinfs list.
        xmlSer.Serialize(txtWriter, bewliste)
        txtWriter.Dispose()
        xmlSer = Nothing
        #End If
    End Sub


    Private Sub btnLoadBew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadBew.Click
        #If DEBUG Then
        Dim dlgOpen As New OpenFileDialog
        Dim xmlSer As New XmlSerializer(GetType(BewListXML))
        Dim txtWriter As System.IO.Stream
        Dim s As DialogResult
        Dim bewliste As BewListXML

9:      dlgOpen.AddExtension = True
        ' CheckFileExists is off, so a missing file surfaces as an error when OpenFile is called
        ' below.
        dlgOpen.CheckFileExists = False
        dlgOpen.CheckPathExists = True
        dlgOpen.DefaultExt = "xml"
        dlgOpen.Filter = "Xml files (*.xml)|*.xml|All files (*.*)|*.*"
        dlgOpen.FileName = ""
        dlgOpen.InitialDirectory = System.IO.Path.GetDirectoryName(AxisVMVariables.AxModel.FileName)
        s = dlgOpen.ShowDialog

        If s = Windows.Forms.DialogResult.OK Then
            Debug.Print("file result ok")
            Try
                txtWriter = dlgOpen.OpenFile()
            Catch ex As Exception
                MsgBox("error opening xml")
                Exit Sub
            End Try
        ElseIf s = Windows.Forms.DialogResult.Cancel Then
            Debug.Print("file result cancel")
            Exit Sub
        Else
            Debug.Print("error opening xml")
            MsgBox("error opening xml")
            Exit Sub
        End If

        ' This instance is replaced by the deserialized object; it is only used if deserialization
        ' returns.
        bewliste = New BewListXML

        Try
            ' Deserialize returns Object, and the assignment casts it implicitly to BewListXML;
            ' any failure disposes the stream and aborts the load with a message.
            bewliste = xmlSer.Deserialize(txtWriter)
        Catch ex As Exception
            txtWriter.Dispose()
            MsgBox("error opening xml")
            Exit Sub
        End Try
        Debug.Print("deserialize worked")
        For Each ReinfItemCurrent As ReinfItemXML In bewliste.Reinfs
            Debug.Print("reading elements in FOR EACH")
            ' ReinfExists compares in display units, as the grid holds them. Items for which it does
            ' not return -1 are skipped, and their option flags are not applied.
            If ReinfExists(ReinfItemCurrent.Durchmesser / Units.RebarDiaMultiplier, ReinfItemCurrent.Abstand / Units.RebarDistanceMultiplier) = -1 Then
                ' One row is appended and then filled through the last index, with stored values
                ' divided back into display units.
                GridReinfParams.Rows.Add(1)

                With GridReinfParams.Rows.Item(GridReinfParams.Rows.Count - 1)
                    .Cells(GridReinfParams.Columns("ColumnSpacing").Index).Value = ReinfItemCurrent.Abstand / Units.RebarDistanceMultiplier
                    .Cells(GridReinfParams.Columns("ColumnDiameter").Index).Value = ReinfItemCurrent.Durchmesser / Units.RebarDiaMultiplier
                    .Cells(GridReinfParams.Columns("ColumnOptionAll").Index).Value = ReinfItemCurrent.ReinfAll
                    .Cells(GridReinfParams.Columns("ColumnOptionTop").Index).Value = ReinfItemCurrent.ReinfTop
                    .Cells(GridReinfParams.Columns("ColumnOptionBottom").Index).Value = ReinfItemCurrent.ReinfBottom
                    .Cells(GridReinfParams.Columns("ColumnOptionX").Index).Value = ReinfItemCurrent.ReinfX
                    .Cells(GridReinfParams.Columns("ColumnOptionY").Index).Value = ReinfItemCurrent.ReinfY
                    .Cells(GridReinfParams.Columns("ColumnOptionXTop").Index).Value = ReinfItemCurrent.ReinfXTop
                    .Cells(GridReinfParams.Columns("ColumnOptionXBottom").Index).Value = ReinfItemCurrent.ReinfXBottom
                    .Cells(GridReinfParams.Columns("ColumnOptionYTop").Index).Value = ReinfItemCurrent.ReinfYTop
                    .Cells(GridReinfParams.Columns("ColumnOptionYBottom").Index).Value = ReinfItemCurrent.ReinfYBottom
                    'Zeile aufzeichnen und markieren
                    If GridReinfParams.Visible Then GridReinfParams.CurrentCell = GridReinfParams.Item(1, GridReinfParams.RowCount - 1)
                    GridReinfParams.EndEdit()
                    If GridReinfParams.Visible Then GridReinfParams.CurrentCell = GridReinfParams.FirstDisplayedCell
                End With
            End If
        Next
        Debug.Print("wrote everything")
        ' The stream is disposed only after every item has been added to the grid.
        txtWriter.Dispose()

        xmlSer = Nothing
        #End If
    End Sub

    Private Sub tbGrid_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbGrid.Validating
        ' An empty box passes validation, text that is not numeric is rejected without a message,
        ' and numbers below 0.5 are rejected with a message; for example 0.4 fails and 0.5 passes.
        If tbGrid.Text <> "" Then
            If IsNumeric(tbGrid.Text) Then
                If CDbl(tbGrid.Text) < 0.5 Then
                    MsgBox(My.Resources.Resources.ResourceManager.GetString("strGrid_" & Resourcelang))
                    e.Cancel = True
                Else
                    e.Cancel = False
                End If
            Else
                e.Cancel = True
            End If
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub CheckBoxRecheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRecheck.CheckedChanged
        ' The shared flag mirrors the checkbox on every change.
        SharedVariables.bolRecheckPolygon = Me.CheckBoxRecheck.Checked
    End Sub

    Private Sub rbBaseLayers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNoBase.CheckedChanged, rbBaseAdditional.CheckedChanged
        ' Both radio buttons are wired here, and switching between them raises CheckedChanged on
        ' each, so BaseReinfOnOff runs twice per switch; the second run gives the same result.
        BaseReinfOnOff()
    End Sub

    Public Sub BaseReinfOnOff()

        ' ChangeFromCode stays True through every control write and the recalculation below, and
        ' is reset at the end.
        ChangeFromCode = True

        ' The group box visibility and HasBaseReinforcement both follow rbBaseAdditional, so
        ' choosing rbNoBase hides and disables the base reinforcement together.
        gbBaseReinf.Visible = rbBaseAdditional.Checked
        HasBaseReinforcement = rbBaseAdditional.Checked

        ' Only one tab can be selected, so at most one of these blocks runs, and it pushes that
        ' tab's summary values into the per-layer controls. The all-layers tab also fills the top
        ' and bottom summaries. If no listed tab is selected, the per-layer controls keep their
        ' current values.
        If tcBaseReinf.SelectedTab Is tpBaseAllLayers Then
            nudDTopReinf.Value = nudDAll.Value
            nudDBottomReinf.Value = nudDAll.Value
            nudSTopReinf.Value = nudSAll.Value
            nudSBottomReinf.Value = nudSAll.Value
            nudDxTop.Value = nudDAll.Value
            nudDxBottom.Value = nudDAll.Value
            nudSxTop.Value = nudSAll.Value
            nudSxBottom.Value = nudSAll.Value
            nudDyTop.Value = nudDAll.Value
            nudDyBottom.Value = nudDAll.Value
            nudSyTop.Value = nudSAll.Value
            nudSyBottom.Value = nudSAll.Value
        End If
        ' A direction tab sets only the top and bottom controls of that direction; the other
        ' direction keeps its values.
        If tcBaseReinf.SelectedTab Is tpBasexDirection Then
            nudDxTop.Value = nudDxDirection.Value
            nudDxBottom.Value = nudDxDirection.Value
            nudSxTop.Value = nudSxDirection.Value
            nudSxBottom.Value = nudSxDirection.Value
        End If
        If tcBaseReinf.SelectedTab Is tpBaseyDirection Then
            nudDyTop.Value = nudDyDirection.Value
            nudDyBottom.Value = nudDyDirection.Value
            nudSyTop.Value = nudSyDirection.Value
            nudSyBottom.Value = nudSyDirection.Value
        End If


        ' A layer tab sets both directions of that layer only.
        If tcBaseReinf.SelectedTab Is tpBaseTopReinf Then
            nudDxTop.Value = nudDTopReinf.Value
            nudDyTop.Value = nudDTopReinf.Value
            nudSxTop.Value = nudSTopReinf.Value
            nudSyTop.Value = nudSTopReinf.Value
        End If
        If tcBaseReinf.SelectedTab Is tpBaseBottomReinf Then
            nudDxBottom.Value = nudDBottomReinf.Value
            nudDyBottom.Value = nudDBottomReinf.Value
            nudSxBottom.Value = nudSBottomReinf.Value
            nudSyBottom.Value = nudSBottomReinf.Value
        End If
        ' NumericUpDown values are Decimal; they are converted to Double and scaled to internal
        ' units, and the eight per-layer controls are always the source, whichever tab was
        ' selected.
        Dim BaseXtop_d As Double = CDbl(nudDxTop.Value) * Units.RebarDiaMultiplier
        Dim BaseXtop_spacing As Double = CDbl(nudSxTop.Value) * Units.RebarDistanceMultiplier
        Dim BaseYtop_d As Double = CDbl(nudDyTop.Value) * Units.RebarDiaMultiplier
        Dim BaseYtop_spacing As Double = CDbl(nudSyTop.Value) * Units.RebarDistanceMultiplier
        Dim BaseXbottom_d As Double = CDbl(nudDxBottom.Value) * Units.RebarDiaMultiplier
        Dim BaseXbottom_spacing As Double = CDbl(nudSxBottom.Value) * Units.RebarDistanceMultiplier
        Dim BaseYbottom_d As Double = CDbl(nudDyBottom.Value) * Units.RebarDiaMultiplier
        Dim BaseYbottom_spacing As Double = CDbl(nudSyBottom.Value) * Units.RebarDistanceMultiplier

        ' Area per unit width is π(d/2)²/s; for example d = 0.01 and s = 0.1 give about 7.854E-04.
        ' A spacing of zero gives Infinity, or NaN when the diameter is also zero, because this is
        ' Double division.
        BaseReinfXtopAs = (BaseXtop_d / 2) ^ 2 * Math.PI / BaseXtop_spacing
        BaseReinfXbottomAs = (BaseXbottom_d / 2) ^ 2 * Math.PI / BaseXbottom_spacing
        BaseReinfYtopAs = (BaseYtop_d / 2) ^ 2 * Math.PI / BaseYtop_spacing
        BaseReinfYbottomAs = (BaseYbottom_d / 2) ^ 2 * Math.PI / BaseYbottom_spacing

        ' Diameter and spacing are kept in internal units next to the four area fields, so both
        ' forms of each layer stay in step.
        BaseReinfXtop.ds = BaseXtop_d
        BaseReinfXtop.spacing = BaseXtop_spacing
        BaseReinfYtop.ds = BaseYtop_d
        BaseReinfYtop.spacing = BaseYtop_spacing

        BaseReinfXbottom.ds = BaseXbottom_d
        BaseReinfXbottom.spacing = BaseXbottom_spacing
        BaseReinfYbottom.ds = BaseYbottom_d
        BaseReinfYbottom.spacing = BaseYbottom_spacing

        ' Runs only after all four areas and all eight diameter and spacing values have been
        ' written.
        RecalculateReinfValues()

        ChangeFromCode = False
    End Sub
#End If

End Class
