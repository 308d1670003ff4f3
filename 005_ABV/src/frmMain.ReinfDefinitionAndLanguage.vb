' Keeps the reinforcement-definition part of the main form in step with the radio buttons for the
' definition mode, the layer check boxes and the chosen UI language. ChangeReinfDefinition
' rebuilds the base-reinforcement tab pages and shows only the matching column family in
' dgvReinfConstr and GridReinfParams. In every mode except per-layer editing, it also copies the
' shared diameter and spacing into the four per-layer controls. RecalculateReinfValues works out
' the provided base area per unit width and writes the still-required remainder into the
' GridReinfParams headers. ChangeLanguage sets Resourcelang, retranslates every control and
' refreshes unit labels and tooltips. All of these read the same Units conversion factors and the
' Setupdone and Resourcelang fields.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports AxisVMDotNet.Interop.AxisVMAddOns.Macro
Imports AxisVMDotNet.Interop.AxisVMAddOns
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Welravik.Apps.Core

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Computes the provided base area for each definition family and the remainder still needed
    ''' after it. Required and provided values are converted into internal units with the Units
    ''' multipliers, compared there, and divided by Units.ReinfAreaMultiplier again only for
    ''' display, so the two sides always share one unit.
    ''' </summary>
    Sub RecalculateReinfValues()
        ' Until setup is finished the controls and unit factors read below may not hold meaningful
        ' values, so nothing is recalculated.
        If Not Setupdone Then Exit Sub
        Dim ReqAll As Double = 0.0#
        Dim ReqTopx As Double = 0.0#
        Dim ReqBottomx As Double = 0.0#
        Dim Reqx As Double = 0.0#
        Dim Reqy As Double = 0.0#
        Dim ReqxTop As Double = 0.0#
        Dim ReqxBottom As Double = 0.0#
        Dim ReqyTop As Double = 0.0#
        Dim ReqyBottom As Double = 0.0#
        ' Without selected slabs every requirement stays 0, so every header below shows a
        ' remainder of 0.
        If SelectedSlabs Then
            ' An empty box counts as zero requirement; a filled box is scaled from display units
            ' to internal units before it is compared with provided areas.
            If tbReqAll.Text <> "" Then ReqAll = CDbl(tbReqAll.Text) * Units.ReinfAreaMultiplier
            If tbReqTopReinf.Text <> "" Then ReqTopx = CDbl(tbReqTopReinf.Text) * Units.ReinfAreaMultiplier
            If tbReqBottomReinf.Text <> "" Then ReqBottomx = CDbl(tbReqBottomReinf.Text) * Units.ReinfAreaMultiplier
            If tbReqxDirection.Text <> "" Then Reqx = CDbl(tbReqxDirection.Text) * Units.ReinfAreaMultiplier
            If tbReqyDirection.Text <> "" Then Reqy = CDbl(tbReqyDirection.Text) * Units.ReinfAreaMultiplier
            If tbReqxTop.Text <> "" Then ReqxTop = CDbl(tbReqxTop.Text) * Units.ReinfAreaMultiplier
            If tbReqxBottom.Text <> "" Then ReqxBottom = CDbl(tbReqxBottom.Text) * Units.ReinfAreaMultiplier
            If tbReqyTop.Text <> "" Then ReqyTop = CDbl(tbReqyTop.Text) * Units.ReinfAreaMultiplier
            If tbReqyBottom.Text <> "" Then ReqyBottom = CDbl(tbReqyBottom.Text) * Units.ReinfAreaMultiplier
        End If
        ' One provided area per column family: all layers, top, bottom, x, y, and the four
        ' individual layers.
        Dim ReinfAreaAll, ReinfAreaTopx, ReinfAreaBottomx, ReinfAreax, ReinfAreay, ReinfAreaxTop, ReinfAreaxBottom, ReinfAreayTop As Double
        Dim ReinfAreayBottom As Double
        ' Base reinforcement is counted only in the base-plus-additional mode; otherwise the whole
        ' requirement is reported as still open.
        If rbBaseAdditional.Checked Then
            ' Area per unit width is one bar's cross-section divided by the spacing, pi·(d/2)²/s.
            ' Example: if the multipliers turn the entries into d = 0.012 and s = 0.15, the result
            ' is 0.006²·π/0.15 ≈ 7.54e-4 per unit width.
            ReinfAreaAll = (nudDAll.Value * Units.RebarDiaMultiplier / 2) ^ 2 * Math.PI / (nudSAll.Value * Units.RebarDistanceMultiplier)
            ReinfAreaTopx = (nudDTopReinf.Value * Units.RebarDiaMultiplier / 2) ^ 2 * Math.PI / (nudSTopReinf.Value * Units.RebarDistanceMultiplier)
            ReinfAreaBottomx = (nudDBottomReinf.Value * Units.RebarDiaMultiplier / 2) ^ 2 * Math.PI / (nudSBottomReinf.Value * Units.RebarDistanceMultiplier)
            ReinfAreax = (nudDxDirection.Value * Units.RebarDiaMultiplier / 2) ^ 2 * Math.PI / (nudSxDirection.Value * Units.RebarDistanceMultiplier)
            ReinfAreay = (nudDyDirection.Value * Units.RebarDiaMultiplier / 2) ^ 2 * Math.PI / (nudSyDirection.Value * Units.RebarDistanceMultiplier)
            ' The four single-layer areas are not computed here; they come from the
            ' BaseReinfXtopAs-style fields, so those fields must already be current when this
            ' runs.
            ReinfAreaxTop = BaseReinfXtopAs
            ReinfAreaxBottom = BaseReinfXbottomAs
            ReinfAreayTop = BaseReinfYtopAs
            ReinfAreayBottom = BaseReinfYbottomAs
        Else
            ' Zero provided area means each header below shows the full requirement.
            ReinfAreaAll = 0.0#
            ReinfAreaTopx = 0.0#
            ReinfAreaBottomx = 0.0#
            ReinfAreax = 0.0#
            ReinfAreay = 0.0#
            ReinfAreaxTop = 0.0#
            ReinfAreaxBottom = 0.0#
            ReinfAreayTop = 0.0#
            ReinfAreayBottom = 0.0#
        End If
        ' Areas are shown back in display units, rounded to Units.ReinfAreaDec decimals; Option
        ' Strict Off lets the rounded Double go straight into Text.
        tbReinfAreaAll.Text = Math.Round(ReinfAreaAll / Units.ReinfAreaMultiplier, Units.ReinfAreaDec)
        tbReinfAreaTopReinf.Text = Math.Round(ReinfAreaTopx / Units.ReinfAreaMultiplier, Units.ReinfAreaDec)
        tbReinfAreaBottomReinf.Text = Math.Round(ReinfAreaBottomx / Units.ReinfAreaMultiplier, Units.ReinfAreaDec)
        tbReinfAreaxDirection.Text = Math.Round(ReinfAreax / Units.ReinfAreaMultiplier, Units.ReinfAreaDec)
        tbReinfAreayDirection.Text = Math.Round(ReinfAreay / Units.ReinfAreaMultiplier, Units.ReinfAreaDec)
        tbReinfAreaxTop.Text = Math.Round(ReinfAreaxTop / Units.ReinfAreaMultiplier, Units.ReinfAreaDec)
        tbReinfAreaxBottom.Text = Math.Round(ReinfAreaxBottom / Units.ReinfAreaMultiplier, Units.ReinfAreaDec)
        tbReinfAreayTop.Text = Math.Round(ReinfAreayTop / Units.ReinfAreaMultiplier, Units.ReinfAreaDec)
        tbReinfAreayBottom.Text = Math.Round(ReinfAreayBottom / Units.ReinfAreaMultiplier, Units.ReinfAreaDec)
        ' Each header is the localized column title, a line break, and the open remainder with its
        ' unit. Any exception here, for example from a missing column name, is caught and ignored,
        ' which leaves the headers as they were while the text boxes above are already updated.
        Try
            ' The remainder is clamped at zero. Example: required 10, provided 5.65 gives "(4.35
            ' unit)". Provided 12 against required 10 gives "(0 unit)" rather than a negative
            ' value.
            GridReinfParams.Columns("ColumnOptionAll").HeaderText = My.Resources.Resources.ResourceManager.GetString("ColumnOptionAll_HeaderText_" & Resourcelang) & vbNewLine & "(" & Math.Round(Math.Max(ReqAll - ReinfAreaAll, 0) / Units.ReinfAreaMultiplier, Units.ReinfAreaDec) & " " & (Units.ReinfAreaUnit) & ")"
            GridReinfParams.Columns("ColumnOptionTop").HeaderText = My.Resources.Resources.ResourceManager.GetString("ColumnOptionTop_HeaderText_" & Resourcelang) & vbNewLine & "(" & Math.Round(Math.Max(ReqTopx - ReinfAreaTopx, 0) / Units.ReinfAreaMultiplier, Units.ReinfAreaDec) & " " & (Units.ReinfAreaUnit) & ")"
            GridReinfParams.Columns("ColumnOptionBottom").HeaderText = My.Resources.Resources.ResourceManager.GetString("ColumnOptionBottom_HeaderText_" & Resourcelang) & vbNewLine & "(" & Math.Round(Math.Max(ReqBottomx - ReinfAreaBottomx, 0) / Units.ReinfAreaMultiplier, Units.ReinfAreaDec) & " " & (Units.ReinfAreaUnit) & ")"
            GridReinfParams.Columns("ColumnOptionX").HeaderText = My.Resources.Resources.ResourceManager.GetString("ColumnOptionX_HeaderText_" & Resourcelang) & vbNewLine & "(" & Math.Round(Math.Max(Reqx - ReinfAreax, 0) / Units.ReinfAreaMultiplier, Units.ReinfAreaDec) & " " & (Units.ReinfAreaUnit) & ")"
            GridReinfParams.Columns("ColumnOptionY").HeaderText = My.Resources.Resources.ResourceManager.GetString("ColumnOptionY_HeaderText_" & Resourcelang) & vbNewLine & "(" & Math.Round(Math.Max(Reqy - ReinfAreay, 0) / Units.ReinfAreaMultiplier, Units.ReinfAreaDec) & " " & (Units.ReinfAreaUnit) & ")"
            GridReinfParams.Columns("ColumnOptionXTop").HeaderText = My.Resources.Resources.ResourceManager.GetString("ColumnOptionXTop_HeaderText_" & Resourcelang) & vbNewLine & "(" & Math.Round(Math.Max(ReqxTop - ReinfAreaxTop, 0) / Units.ReinfAreaMultiplier, Units.ReinfAreaDec) & " " & (Units.ReinfAreaUnit) & ")"
            GridReinfParams.Columns("ColumnOptionXBottom").HeaderText = My.Resources.Resources.ResourceManager.GetString("ColumnOptionXBottom_HeaderText_" & Resourcelang) & vbNewLine & "(" & Math.Round(Math.Max(ReqxBottom - ReinfAreaxBottom, 0) / Units.ReinfAreaMultiplier, Units.ReinfAreaDec) & " " & (Units.ReinfAreaUnit) & ")"
            GridReinfParams.Columns("ColumnOptionYTop").HeaderText = My.Resources.Resources.ResourceManager.GetString("ColumnOptionYTop_HeaderText_" & Resourcelang) & vbNewLine & "(" & Math.Round(Math.Max(ReqyTop - ReinfAreayTop, 0) / Units.ReinfAreaMultiplier, Units.ReinfAreaDec) & " " & (Units.ReinfAreaUnit) & ")"
            GridReinfParams.Columns("ColumnOptionYBottom").HeaderText = My.Resources.Resources.ResourceManager.GetString("ColumnOptionYBottom_HeaderText_" & Resourcelang) & vbNewLine & "(" & Math.Round(Math.Max(ReqyBottom - ReinfAreayBottom, 0) / Units.ReinfAreaMultiplier, Units.ReinfAreaDec) & " " & (Units.ReinfAreaUnit) & ")"

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Applies the chosen definition mode to the tabs and both grids. Callers can rely on this to
    ''' keep the per-layer diameter and spacing controls consistent with whatever the user edits in
    ''' the active mode.
    ''' </summary>
    Private Sub ChangeReinfDefinition()
        If Not Setupdone Then Exit Sub
        ' Clearing first lets each mode add only its own pages, without duplicates left over from
        ' a previous call.
        tcBaseReinf.TabPages.Clear()
        ' In the single-definition mode, one diameter and spacing drive all four layers, so they
        ' are pushed into the per-layer controls. This tab is added whether or not any layer check
        ' box is ticked.
        If rbSameforAll.Checked Then
            nudDxTop.Value = nudDAll.Value
            nudDxBottom.Value = nudDAll.Value
            nudDyTop.Value = nudDAll.Value
            nudDyBottom.Value = nudDAll.Value
            nudSxTop.Value = nudSAll.Value
            nudSxBottom.Value = nudSAll.Value
            nudSyTop.Value = nudSAll.Value
            nudSyBottom.Value = nudSAll.Value
            tcBaseReinf.TabPages.Add(tpBaseAllLayers)
        ElseIf rbDifferentEach.Checked Then
            ' In per-layer mode the layer controls are edited directly, and only ticked layers get
            ' a page; with no layer ticked the tab control stays empty.
            If cbxt.Checked Then tcBaseReinf.TabPages.Add(tpBasexTop)
            If cbxb.Checked Then tcBaseReinf.TabPages.Add(tpBasexBottom)
            If cbyt.Checked Then tcBaseReinf.TabPages.Add(tpBaseyTop)
            If cbyb.Checked Then tcBaseReinf.TabPages.Add(tpBaseYBottom)
        ElseIf rbDifferentTopBottom.Checked Then
            ' Top values feed both x and y top layers, and bottom values feed both bottom layers.
            nudDxTop.Value = nudDTopReinf.Value
            nudDxBottom.Value = nudDBottomReinf.Value
            nudDyTop.Value = nudDTopReinf.Value
            nudDyBottom.Value = nudDBottomReinf.Value
            nudSxTop.Value = nudSTopReinf.Value
            nudSxBottom.Value = nudSBottomReinf.Value
            nudSyTop.Value = nudSTopReinf.Value
            nudSyBottom.Value = nudSBottomReinf.Value
            ' A top (or bottom) page is needed as soon as either direction's top (or bottom) layer
            ' is ticked.
            If cbxt.Checked Or cbyt.Checked Then tcBaseReinf.TabPages.Add(tpBaseTopReinf)
            If cbxb.Checked Or cbyb.Checked Then tcBaseReinf.TabPages.Add(tpBaseBottomReinf)
        ElseIf rbDifferentXY.Checked Then
            ' Direction values feed both the top and bottom layers of that direction.
            nudDxTop.Value = nudDxDirection.Value
            nudDxBottom.Value = nudDxDirection.Value
            nudDyTop.Value = nudDyDirection.Value
            nudDyBottom.Value = nudDyDirection.Value
            nudSxTop.Value = nudSxDirection.Value
            nudSxBottom.Value = nudSxDirection.Value
            nudSyTop.Value = nudSyDirection.Value
            nudSyBottom.Value = nudSyDirection.Value
            If cbxt.Checked Or cbxb.Checked Then tcBaseReinf.TabPages.Add(tpBasexDirection)
            If cbyt.Checked Or cbyb.Checked Then tcBaseReinf.TabPages.Add(tpBaseyDirection)
        End If
        ' Pages added above need their captions translated into the current language.
        ChangeControlLanguage(tcBaseReinf, Resourcelang)
        ' Columns are touched only once the grid's handle exists; its creation calls this again. In
        ' each mode only one family of columns can be visible, matching the tab pages chosen above.
        If dgvReinfConstr.IsHandleCreated Then
            If rbSameforAll.Checked Then
                dgvReinfConstr.Columns("clReinfConstrAll").Visible = True
                dgvReinfConstr.Columns("clReinfConstrX").Visible = False
                dgvReinfConstr.Columns("clReinfConstrY").Visible = False
                dgvReinfConstr.Columns("clReinfConstrBottom").Visible = False
                dgvReinfConstr.Columns("clReinfConstrTop").Visible = False
                dgvReinfConstr.Columns("clReinfConstrXbottom").Visible = False
                dgvReinfConstr.Columns("clReinfConstrYbottom").Visible = False
                dgvReinfConstr.Columns("clReinfConstrXtop").Visible = False
                dgvReinfConstr.Columns("clReinfConstrYtop").Visible = False
            ElseIf rbDifferentEach.Checked Then
                dgvReinfConstr.Columns("clReinfConstrAll").Visible = False
                dgvReinfConstr.Columns("clReinfConstrX").Visible = False
                dgvReinfConstr.Columns("clReinfConstrY").Visible = False
                dgvReinfConstr.Columns("clReinfConstrBottom").Visible = False
                dgvReinfConstr.Columns("clReinfConstrTop").Visible = False
                ' Each single-layer column is visible exactly when its layer check box is ticked.
                If cbxb.Checked Then
                    dgvReinfConstr.Columns("clReinfConstrXbottom").Visible = True
                Else
                    dgvReinfConstr.Columns("clReinfConstrXbottom").Visible = False
                End If
                If cbyb.Checked Then
                    dgvReinfConstr.Columns("clReinfConstrYbottom").Visible = True
                Else
                    dgvReinfConstr.Columns("clReinfConstrYbottom").Visible = False
                End If
                If cbxt.Checked Then
                    dgvReinfConstr.Columns("clReinfConstrXtop").Visible = True
                Else
                    dgvReinfConstr.Columns("clReinfConstrXtop").Visible = False
                End If
                If cbyt.Checked Then
                    dgvReinfConstr.Columns("clReinfConstrYtop").Visible = True
                Else
                    dgvReinfConstr.Columns("clReinfConstrYtop").Visible = False
                End If
            ElseIf rbDifferentTopBottom.Checked Then
                dgvReinfConstr.Columns("clReinfConstrAll").Visible = False
                dgvReinfConstr.Columns("clReinfConstrX").Visible = False
                dgvReinfConstr.Columns("clReinfConstrY").Visible = False
                ' Bottom column visible if either bottom layer is ticked, top column if either top
                ' layer is ticked; the All, X, Y and single-layer columns stay hidden.
                If cbxb.Checked Or cbyb.Checked Then dgvReinfConstr.Columns("clReinfConstrBottom").Visible = True Else dgvReinfConstr.Columns("clReinfConstrBottom").Visible = False
                If cbxt.Checked Or cbyt.Checked Then dgvReinfConstr.Columns("clReinfConstrTop").Visible = True Else dgvReinfConstr.Columns("clReinfConstrTop").Visible = False
                dgvReinfConstr.Columns("clReinfConstrXbottom").Visible = False
                dgvReinfConstr.Columns("clReinfConstrYbottom").Visible = False
                dgvReinfConstr.Columns("clReinfConstrXtop").Visible = False
                dgvReinfConstr.Columns("clReinfConstrYtop").Visible = False
            ElseIf rbDifferentXY.Checked Then
                dgvReinfConstr.Columns("clReinfConstrAll").Visible = False
                ' Each direction column is visible if either of its layers is ticked.
                If cbxt.Checked Or cbxb.Checked Then dgvReinfConstr.Columns("clReinfConstrX").Visible = True Else dgvReinfConstr.Columns("clReinfConstrX").Visible = False
                If cbyt.Checked Or cbyb.Checked Then dgvReinfConstr.Columns("clReinfConstrY").Visible = True Else dgvReinfConstr.Columns("clReinfConstrY").Visible = False
                dgvReinfConstr.Columns("clReinfConstrBottom").Visible = False
                dgvReinfConstr.Columns("clReinfConstrTop").Visible = False
                dgvReinfConstr.Columns("clReinfConstrXbottom").Visible = False
                dgvReinfConstr.Columns("clReinfConstrYbottom").Visible = False
                dgvReinfConstr.Columns("clReinfConstrXtop").Visible = False
                dgvReinfConstr.Columns("clReinfConstrYtop").Visible = False
            End If
            ' Retranslates the headers after visibility is set, then refreshes every row through
            ' UpdateReinfConstr so row contents follow the new mode.
            ChangeControlLanguage(dgvReinfConstr, Resourcelang)
            For i As Integer = 0 To dgvReinfConstr.RowCount - 1
                UpdateReinfConstr(i)
            Next
        End If

        ' Same visibility scheme for the parameter grid, guarded by its own handle check.
        If GridReinfParams.IsHandleCreated Then
            If rbSameforAll.Checked Then
                GridReinfParams.Columns("ColumnOptionAll").Visible = True
                GridReinfParams.Columns("ColumnOptionTop").Visible = False
                GridReinfParams.Columns("ColumnOptionBottom").Visible = False
                GridReinfParams.Columns("ColumnOptionX").Visible = False
                GridReinfParams.Columns("ColumnOptionY").Visible = False
                GridReinfParams.Columns("ColumnOptionXBottom").Visible = False
                GridReinfParams.Columns("ColumnOptionYBottom").Visible = False
                GridReinfParams.Columns("ColumnOptionXTop").Visible = False
                GridReinfParams.Columns("ColumnOptionYTop").Visible = False
            ElseIf rbDifferentEach.Checked Then
                GridReinfParams.Columns("ColumnOptionAll").Visible = False
                GridReinfParams.Columns("ColumnOptionTop").Visible = False
                GridReinfParams.Columns("ColumnOptionBottom").Visible = False
                GridReinfParams.Columns("ColumnOptionX").Visible = False
                GridReinfParams.Columns("ColumnOptionY").Visible = False
                If cbxb.Checked Then
                    GridReinfParams.Columns("ColumnOptionXBottom").Visible = True
                Else
                    GridReinfParams.Columns("ColumnOptionXBottom").Visible = False
                End If
                If cbyb.Checked Then
                    GridReinfParams.Columns("ColumnOptionYBottom").Visible = True
                Else
                    GridReinfParams.Columns("ColumnOptionYBottom").Visible = False
                End If
                If cbxt.Checked Then
                    GridReinfParams.Columns("ColumnOptionXTop").Visible = True
                Else
                    GridReinfParams.Columns("ColumnOptionXTop").Visible = False
                End If
                If cbyt.Checked Then
                    GridReinfParams.Columns("ColumnOptionYTop").Visible = True
                Else
                    GridReinfParams.Columns("ColumnOptionYTop").Visible = False
                End If
            ElseIf rbDifferentTopBottom.Checked Then
                ' Top/bottom mode mirrors the constraint grid: a column is visible if either
                ' direction of that face is ticked.
                If cbxt.Checked Or cbyt.Checked Then GridReinfParams.Columns("ColumnOptionTop").Visible = True Else GridReinfParams.Columns("ColumnOptionTop").Visible = False
                If cbxb.Checked Or cbyb.Checked Then GridReinfParams.Columns("ColumnOptionBottom").Visible = True Else GridReinfParams.Columns("ColumnOptionBottom").Visible = False
                GridReinfParams.Columns("ColumnOptionAll").Visible = False
                GridReinfParams.Columns("ColumnOptionX").Visible = False
                GridReinfParams.Columns("ColumnOptionY").Visible = False
                GridReinfParams.Columns("ColumnOptionXBottom").Visible = False
                GridReinfParams.Columns("ColumnOptionYBottom").Visible = False
                GridReinfParams.Columns("ColumnOptionXTop").Visible = False
                GridReinfParams.Columns("ColumnOptionYTop").Visible = False
            ElseIf rbDifferentXY.Checked Then
                GridReinfParams.Columns("ColumnOptionAll").Visible = False
                GridReinfParams.Columns("ColumnOptionTop").Visible = False
                GridReinfParams.Columns("ColumnOptionBottom").Visible = False
                If cbxt.Checked Or cbxb.Checked Then GridReinfParams.Columns("ColumnOptionX").Visible = True Else GridReinfParams.Columns("ColumnOptionX").Visible = False
                If cbyt.Checked Or cbyb.Checked Then GridReinfParams.Columns("ColumnOptionY").Visible = True Else GridReinfParams.Columns("ColumnOptionY").Visible = False
                GridReinfParams.Columns("ColumnOptionXBottom").Visible = False
                GridReinfParams.Columns("ColumnOptionYBottom").Visible = False
                GridReinfParams.Columns("ColumnOptionXTop").Visible = False
                GridReinfParams.Columns("ColumnOptionYTop").Visible = False
            End If
            ' Rows are refreshed through UpdateGridReinf before the headers are translated, the
            ' reverse of the order used for dgvReinfConstr above.
            For i As Integer = 0 To GridReinfParams.RowCount - 1
                UpdateGridReinf(i)
            Next
            ChangeControlLanguage(GridReinfParams, Resourcelang)
        End If

    End Sub

    ''' <summary>
    ''' Switches the form to the language code lang. Resource keys are built as control name,
    ''' property and lang joined by underscores, so every key used here needs an entry for each
    ''' supported lang.
    ''' </summary>
    Private Sub ChangeLanguage(lang As String)
        ' ChangeFromCode is True only while the combo selection is set, so anything reacting to
        ' cbSprache during that moment can tell the change came from code rather than from the
        ' user.
        ChangeFromCode = True
        cbSprache.SelectedItem = lang
        ChangeFromCode = False
        ' Stored so later calls, such as RecalculateReinfValues and ChangeReinfDefinition, build
        ' resource keys in the same language.
        Resourcelang = lang
        ' Window title comes from the key formName_Text_lang.
        Me.Text = My.Resources.Resources.ResourceManager.GetString(Me.Name & "_Text_" & lang)
        ' Only top-level controls are passed here; ChangeControlLanguage receives each one and is
        ' handed containers such as tab controls and grids elsewhere too.
        For Each ctl As Control In Me.Controls
            ChangeControlLanguage(ctl, lang)
        Next
        ' Unit labels are written after LoadComponent, so the values set below are the ones left
        ' in place when this method returns.
        LoadComponent()
        ' Cover uses the property-thickness unit and width uses the geometric distance unit.
        lblUnitCover.Text = Units.PropThicknessUnit
        lblUnitWidth.Text = Units.GeoDistanceUnit

        ' Every area, diameter and spacing label takes its unit text from Units, so a unit change
        ' shows up wherever ChangeLanguage is called.
        lblUnitReinfArea1.Text = Units.ReinfAreaUnit
        lblUnitReinfArea2.Text = Units.ReinfAreaUnit
        lblUnitReinfArea3.Text = Units.ReinfAreaUnit
        lblUnitReinfArea4.Text = Units.ReinfAreaUnit
        lblUnitReinfArea5.Text = Units.ReinfAreaUnit
        lblUnitReinfArea6.Text = Units.ReinfAreaUnit
        lblUnitReinfArea7.Text = Units.ReinfAreaUnit
        lblUnitReinfArea8.Text = Units.ReinfAreaUnit
        lblUnitReinfArea9.Text = Units.ReinfAreaUnit
        lblUnitReinfArea10.Text = Units.ReinfAreaUnit
        lblUnitReinfArea11.Text = Units.ReinfAreaUnit
        lblUnitReinfArea12.Text = Units.ReinfAreaUnit
        lblUnitReinfArea13.Text = Units.ReinfAreaUnit
        lblUnitReinfArea14.Text = Units.ReinfAreaUnit
        lblUnitReinfArea15.Text = Units.ReinfAreaUnit
        lblUnitReinfArea16.Text = Units.ReinfAreaUnit
        lblUnitReinfArea17.Text = Units.ReinfAreaUnit
        lblUnitReinfArea18.Text = Units.ReinfAreaUnit

        lblUnitRebarDia1.Text = Units.RebarDiaUnit
        lblUnitRebarDia2.Text = Units.RebarDiaUnit
        lblUnitRebarDia3.Text = Units.RebarDiaUnit
        lblUnitRebarDia4.Text = Units.RebarDiaUnit
        lblUnitRebarDia5.Text = Units.RebarDiaUnit
        lblUnitRebarDia6.Text = Units.RebarDiaUnit
        lblUnitRebarDia7.Text = Units.RebarDiaUnit
        lblUnitRebarDia8.Text = Units.RebarDiaUnit
        lblUnitRebarDia9.Text = Units.RebarDiaUnit

        lblUnitRebarDistance1.Text = Units.RebarDistanceUnit
        lblUnitRebarDistance2.Text = Units.RebarDistanceUnit
        lblUnitRebarDistance3.Text = Units.RebarDistanceUnit
        lblUnitRebarDistance4.Text = Units.RebarDistanceUnit
        lblUnitRebarDistance5.Text = Units.RebarDistanceUnit
        lblUnitRebarDistance6.Text = Units.RebarDistanceUnit
        lblUnitRebarDistance7.Text = Units.RebarDistanceUnit
        lblUnitRebarDistance8.Text = Units.RebarDistanceUnit
        lblUnitRebarDistance9.Text = Units.RebarDistanceUnit
        ' Tooltips combine the localized text with the current unit in square brackets, e.g. "text
        ' [unit]", so they follow both language and unit settings.
        GridReinfParams.Columns("ColumnDiameter").ToolTipText = My.Resources.Resources.ResourceManager.GetString("ColumnDiameter_ToolTipText_" & lang) & " [" & Units.RebarDiaUnit & "]"
        GridReinfParams.Columns("ColumnSpacing").ToolTipText = My.Resources.Resources.ResourceManager.GetString("ColumnSpacing_ToolTipText_" & lang) & " [" & Units.RebarDistanceUnit & "]"
        GridReinfParams.Columns("clAs").ToolTipText = My.Resources.Resources.ResourceManager.GetString("clAs_ToolTipText_" & lang) & " [" & Units.ReinfAreaUnit & "]"

    End Sub

End Class
