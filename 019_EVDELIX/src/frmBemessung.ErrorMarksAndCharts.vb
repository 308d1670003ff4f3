' Marks navigation buttons with error-provider messages when their group boxes hold controls drawn
' in either warning colour, and redraws the design charts from the dgElastisch grid and the tb_Md,
' tb_Vd and tb_Nd boxes. When all three boxes are enabled, ground-floor forces come from them;
' otherwise they come from the grid row whose clGeschoss equals a space plus the localized txtEG
' text. Each chart routine ends by disposing the previous report bitmap field and storing a new
' one rendered from its chart. With too few storeys, an empty bitmap of the chart's size is stored
' instead. Any runtime error shows a message box and closes the form.
Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmBemessung
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Clears every error mark first, then rebuilds them pair by pair from PnlGbDicionary, so a
    ''' button loses its mark once its group box has no flagged control left.
    ''' </summary>
    Public Sub UpdateErrorMessages()
        errBemessung.Clear()
        Dim messages As New List(Of String)
        For Each dkvp As KeyValuePair(Of Button, GroupBox) In PnlGbDicionary
            ' Reset for each pair so texts from one group box never appear on another button.
            messages.Clear()
            If dkvp.Key Is btnDiagramm Then
                ' skip
            Else
                Dim hasError As Boolean = False
                For Each ctrl As Control In dkvp.Value.Controls
                    ' Overwritten for each child; only children that CheckControl flags add their
                    ' Text.
                    hasError = CheckControl(ctrl)
                    If hasError Then
                        ' Two flagged children with texts "A" and "B" give the tooltip "A,B".
                        messages.Add(ctrl.Text)
                    End If
                Next
                If messages.Count > 0 Then
                    ' The flagged button is narrowed to 20 pixels less than its parent, which
                    ' leaves room beside it for the ErrorProvider icon; unflagged buttons go back
                    ' to filling their slot.
                    dkvp.Key.Dock = DockStyle.Left
                    dkvp.Key.Size = New Size(dkvp.Key.Parent.Width - 20, dkvp.Key.Height)
                    errBemessung.SetError(dkvp.Key, String.Join(",", messages))
                Else
                    dkvp.Key.Dock = DockStyle.Fill
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns True as soon as the control or any descendant has ForeColor DodgerBlue or
    ''' RGB(250,20,47), searching depth first. For dgElastisch, each cell's Style.BackColor is also
    ''' compared against the same two colours.
    ''' </summary>
    Function CheckControl(ctrl As Control) As Boolean
        If ctrl Is dgElastisch Then
            For Each row As DataGridViewRow In dgElastisch.Rows
                For Each col As DataGridViewColumn In dgElastisch.Columns
                    ' Same cell as row.Cells(col.Index). Only a colour set explicitly on the
                    ' cell's own Style is seen here.
                    Dim currentCell As DataGridViewCell = dgElastisch.Rows(row.Index).Cells(col.Index)
                    If currentCell.Style.BackColor = Color.DodgerBlue Or currentCell.Style.BackColor = Color.FromArgb(250, 20, 47) Then
                        Return True
                    End If
                Next
            Next
        End If
        ' dgElastisch also falls through to this check when none of its cells matched.
        If ctrl.ForeColor = Color.DodgerBlue Or ctrl.ForeColor = Color.FromArgb(250, 20, 47) Then
            Return True
        Else
            If Not ctrl.Controls Is Nothing Then
                For Each childCtrl In ctrl.Controls
                    If CheckControl(childCtrl) Then
                        Return True
                    End If
                Next
            End If
            Return False
        End If
    End Function

    ''' <summary>
    ''' Runs only with more than one storey, so the inner AnzahlGeschosse &gt;= 1 test always holds.
    ''' It builds the Y axis from Einspannhorizont up to hw + Einspannhorizont and adds storey bands
    ''' as custom labels. It then plots absolute design moments (Md), the stepped resisting moment
    ''' (Mrd) and two reference lines. Finally it renders Chart1 into reportvaluestosendDIAGRAMM.
    ''' </summary>
    Sub UpdateChart()
        ' Any failure, such as CDbl on a non-numeric cell or a row index past the grid, jumps to
        ' Error_Handler.
        On Error GoTo Error_Handler
        If AnzahlGeschosse > 1 Then
            Dim MdEG As Double
            ' If no grid row matches the ground-floor label, MdEG stays 0; if several match, the
            ' last one wins.
            If tb_Md.Enabled = True And tb_Vd.Enabled = True And tb_Nd.Enabled = True Then
                MdEG = tb_Md.Text
            Else

                For Each row As DataGridViewRow In dgElastisch.Rows
                    If row.Cells("clGeschoss").Value = " " & My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) Then
                        MdEG = row.Cells("clMd").Value
                    End If
                Next
            End If
            Dim I As Integer
            If AnzahlGeschosse >= 1 Then
121:
                Chart1.Series("Md").Points.Clear()
                Chart1.ChartAreas(0).AxisY.CustomLabels.Clear()
                Chart1.ChartAreas(0).AxisY.Maximum = hw + ClassAxisVMVariables.Einspannhorizont
                Chart1.ChartAreas(0).AxisY.Minimum = ClassAxisVMVariables.Einspannhorizont
                Chart1.ChartAreas(0).AxisY.Crossing = ClassAxisVMVariables.Einspannhorizont
                'Bei Geschoss 1 und oberen Geschossen gehen wir immer bis zum vorletzten oberen Geschoss
                I = 0
                I = I + 1
                ' And binds tighter than Or, so this reads (RowCount >= 1 And all enabled) Or
                ' (RowCount > 1 And all disabled). Mixed enabled states skip the storey bands.
                If dgElastisch.RowCount >= 1 And (tb_Md.Enabled = True And tb_Vd.Enabled = True And tb_Nd.Enabled = True) Or
                    (dgElastisch.RowCount > 1 And (tb_Md.Enabled = False And tb_Vd.Enabled = False And tb_Nd.Enabled = False)) Then
1:
                    ' Runs for I = 1 to AnzahlGeschosse - 2, giving row I-1 the band between row
                    ' I's clZ and its own clZ. With 4 storeys, rows 0 and 1 get bands here, row 2
                    ' gets one below, and the ground floor gets one last. With 2 storeys the loop
                    ' runs zero times.
                    Do Until I = AnzahlGeschosse - 1
111:
                        ' A band is skipped when either of its bounds is blank.
                        If dgElastisch.Rows(I).Cells("clZ").Value Is Nothing Or String.IsNullOrWhiteSpace(dgElastisch.Rows(I).Cells("clZ").Value) = True Or
                            dgElastisch.Rows(I - 1).Cells("clZ").Value Is Nothing Or String.IsNullOrWhiteSpace(dgElastisch.Rows(I - 1).Cells("clZ").Value) = True Then
112:
                        Else
113:
                            Chart1.ChartAreas(0).AxisY.CustomLabels.Add(CDbl(dgElastisch.Rows(I).Cells("clZ").Value), CDbl(dgElastisch.Rows(I - 1).Cells("clZ").Value),
                                                                CStr(dgElastisch.Rows(I - 1).Cells("clGeschoss").Value), 1, LabelMarkStyle.LineSideMark)

                        End If
114:
                        I = I + 1
                    Loop
50:
                    I = AnzahlGeschosse - 2
60:
                    Chart1.ChartAreas(0).AxisY.CustomLabels.Add(hs + ClassAxisVMVariables.Einspannhorizont, CDbl(dgElastisch.Rows(I).Cells("clZ").Value),
                                                                    CStr(dgElastisch.Rows(I).Cells("clGeschoss").Value), 1, LabelMarkStyle.LineSideMark)
70:

                End If
                Chart1.ChartAreas(0).AxisY.CustomLabels.Add(ClassAxisVMVariables.Einspannhorizont, hs + ClassAxisVMVariables.Einspannhorizont, My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding), 1, LabelMarkStyle.LineSideMark)

                I = 0
                If dgElastisch.RowCount >= 1 And (tb_Md.Enabled = True And tb_Vd.Enabled = True And tb_Nd.Enabled = True) Or
                   (dgElastisch.RowCount > 1 And (tb_Md.Enabled = False And tb_Vd.Enabled = False And tb_Nd.Enabled = False)) Then
                    I = I + 1
2:
                    ' Plots |clMd of row I-1| at the height clZ of row I, with clZ used without an
                    ' Einspannhorizont offset. Points are added from the top down, ending with row
                    ' AnzahlGeschosse-2 at hs + Einspannhorizont and then |MdEG| at the base.
                    Do Until I = AnzahlGeschosse - 1


3:
                        If dgElastisch.Rows(I).Cells("clZ").Value Is Nothing Or String.IsNullOrWhiteSpace(dgElastisch.Rows(I).Cells("clZ").Value) = True Then
                        Else
4:
                            Chart1.Series("Md").Points.AddXY(Math.Abs(CDbl(dgElastisch.Rows(I - 1).Cells("clMd").Value)), CDbl(dgElastisch.Rows(I).Cells("clZ").Value))
                        End If
                        I = I + 1
                    Loop
5:
                    I = AnzahlGeschosse - 2
6:
                    Chart1.Series("Md").Points.AddXY(Math.Abs(CDbl(dgElastisch.Rows(I).Cells("clMd").Value)), hs + ClassAxisVMVariables.Einspannhorizont)

                End If
7:
                Chart1.Series("Md").Points.AddXY(Math.Abs(MdEG), ClassAxisVMVariables.Einspannhorizont)
14:
                Chart1.Series("Mrd").Points.Clear()
15:
                ' Mrd starts as a vertical segment at Mrd*1000 over the ground-floor height, then
                ' walks rows from AnzahlGeschosse-2 down to 0.
                I = AnzahlGeschosse - 2
16:
                Chart1.Series("Mrd").Points.AddXY(Mrd * 1000, ClassAxisVMVariables.Einspannhorizont)
                Chart1.Series("Mrd").Points.AddXY(Mrd * 1000, hs + ClassAxisVMVariables.Einspannhorizont)
                If dgElastisch.RowCount >= 1 And (tb_Md.Enabled = True And tb_Vd.Enabled = True And tb_Nd.Enabled = True) Or
                   (dgElastisch.RowCount > 1 And (tb_Md.Enabled = False And tb_Vd.Enabled = False And tb_Nd.Enabled = False)) Then
                    Do Until I < 0

                        ' Each row adds two points with the same x (its clMrd), an upper and a
                        ' lower height, so the series draws vertical steps. The top row's upper
                        ' point is hs + Einspannhorizont + dr*0.06. Other rows use row I+1's clZ
                        ' plus clDRand*0.06; with numeric values, clZ 3.0 and clDRand 0.25 give
                        ' 3.015.
                        If I = AnzahlGeschosse - 2 Then
                            Chart1.Series("Mrd").Points.AddXY(CDbl(dgElastisch.Rows(I).Cells("clMrd").Value), hs + ClassAxisVMVariables.Einspannhorizont + (dr * 0.06))
                        Else
                            Chart1.Series("Mrd").Points.AddXY(CDbl(dgElastisch.Rows(I).Cells("clMrd").Value),
                                                                    CDbl(dgElastisch.Rows(I + 1).Cells("clZ").Value + dgElastisch.Rows(I + 1).Cells("clDRand").Value * 0.06))
                        End If
                        Chart1.Series("Mrd").Points.AddXY(CDbl(dgElastisch.Rows(I).Cells("clMrd").Value), CDbl(dgElastisch.Rows(I).Cells("clZ").Value))
                        I = I - 1
                    Loop
                End If
                ' Closes the Mrd line at zero moment at the top of the wall.
                Chart1.Series("Mrd").Points.AddXY(0, hw + ClassAxisVMVariables.Einspannhorizont)
71:
                ' Series are addressed by index here, so their order in the chart's series
                ' collection matters. The name shown in the legend is replaced by a localized text
                ' on each call.
                Chart1.Series(1).Points.Clear()
                Chart1.Series(1).Name = My.Resources.ResourceManager.GetString("hinwHoheMode" & ResourceEnding)
72:
73:
                Chart1.Series(1).Points.AddXY(0, hw + ClassAxisVMVariables.Einspannhorizont)
8:
                Chart1.Series(1).Points.AddXY(Mrd * 1000, ClassAxisVMVariables.Einspannhorizont)
9:
                ' Polyline from (0, top) to (Mrd*1000*lw/(hw+Einspannhorizont), top), then
                ' (Mrd*1000, lw+Einspannhorizont), then down to the base. With Mrd 0.5, lw 2, hw 8
                ' and Einspannhorizont 0, the second x is 500*2/8 = 125.
                Chart1.Series(2).Points.Clear()
                Chart1.Series(2).Name = My.Resources.ResourceManager.GetString("hinwUberf" & ResourceEnding)
10:
                Chart1.Series(2).Points.AddXY(0, hw + ClassAxisVMVariables.Einspannhorizont)
11:
                Chart1.Series(2).Points.AddXY(Mrd * 1000 * lw / (hw + ClassAxisVMVariables.Einspannhorizont), hw + ClassAxisVMVariables.Einspannhorizont)
12:
                Chart1.Series(2).Points.AddXY(Mrd * 1000, lw + ClassAxisVMVariables.Einspannhorizont)
13:
                Chart1.Series(2).Points.AddXY(Mrd * 1000, ClassAxisVMVariables.Einspannhorizont)

                ' NaN returns the X limits to automatic; RecalculateAxesScale applies this before
                ' the bitmap is drawn.
                Chart1.ChartAreas(0).AxisX.Maximum = Double.NaN
                Chart1.ChartAreas(0).AxisX.Minimum = Double.NaN
                Chart1.ChartAreas(0).RecalculateAxesScale()
18:
                ' The old bitmap is disposed before replacement, so each chart holds only one
                ' image at a time.
                If reportvaluestosendDIAGRAMM IsNot Nothing Then reportvaluestosendDIAGRAMM.Dispose()
                reportvaluestosendDIAGRAMM = New Bitmap(Chart1.Width, Chart1.Height)
19:
                Chart1.DrawToBitmap(reportvaluestosendDIAGRAMM, Chart1.DisplayRectangle)
                Chart1.Visible = True
            End If

        Else
            ' With one storey or none, nothing is plotted, but the field still gets a fresh bitmap
            ' rather than keeping an old one.
            If reportvaluestosendDIAGRAMM IsNot Nothing Then reportvaluestosendDIAGRAMM.Dispose()
            reportvaluestosendDIAGRAMM = New Bitmap(Chart1.Width, Chart1.Height)
        End If
        Exit Sub
' Err.Erl reports the last numeric line label passed before the error, which is what the numeric
' labels throughout the procedure supply.
Error_Handler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True if any row's cell in the column is Nothing, empty or whitespace. Every row is
    ''' scanned without stopping early. The loop variable dr hides any outer dr within this
    ''' function.
    ''' </summary>
    Function CheckColumnForEmpty(dgcolumn As DataGridViewColumn) As Boolean
        Dim result As Boolean = False
        For Each dr As DataGridViewRow In dgcolumn.DataGridView.Rows
            If String.IsNullOrEmpty(dr.Cells(dgcolumn.Name).Value) = True Or String.IsNullOrWhiteSpace(dr.Cells(dgcolumn.Name).Value) = True Then
                result = True
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Unlike UpdateChart, this runs with a single storey. It fills ChartMd, ChartVd and ChartNd
    ''' and renders each into its own report bitmap field. When all three text boxes are enabled,
    ''' the grid is read for one row fewer and the ground-floor values come from the text boxes.
    ''' </summary>
    Sub UpdateChartKraefte()
        On Error GoTo Error_Handler
        Dim MdEG As Double
        Dim VdEG As Double
        Dim NdEG As Double
        Dim anz As Integer
        If tb_Md.Enabled = True And tb_Vd.Enabled = True And tb_Nd.Enabled = True Then
            MdEG = tb_Md.Text
            VdEG = tb_Vd.Text
            NdEG = tb_Nd.Text
        Else
            For Each row As DataGridViewRow In dgElastisch.Rows
                If row.Cells("clGeschoss").Value = " " & My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) Then
                    MdEG = row.Cells("clMd").Value
                    VdEG = row.Cells("clVd").Value
                    NdEG = row.Cells("clNd").Value
                End If
            Next
        End If

        If AnzahlGeschosse >= 1 Then
121:
            ChartMd.Series("Md").Points.Clear()
            ChartMd.ChartAreas(0).AxisY.Minimum = ClassAxisVMVariables.Einspannhorizont
            ChartMd.ChartAreas(0).AxisY.Crossing = ClassAxisVMVariables.Einspannhorizont
            'Bei Geschoss 1 und oberen Geschossen gehen wir immer bis zum vorletzten oberen Geschoss
            Dim I As Integer = 0
1:
111:
112:
113:
114:
514:
            I = 0
            If tb_Md.Enabled = True And tb_Vd.Enabled = True And tb_Nd.Enabled = True Then
                anz = AnzahlGeschosse - 1
            Else
                anz = AnzahlGeschosse
            End If
            I = I + 1
2:
            ' Enabled with 3 storeys: anz is 2, so only I = 1 runs, row 1 is then placed at hs +
            ' Einspannhorizont, and MdEG at the base. Disabled: anz is 3, so I = 1 and 2 run,
            ' followed only by MdEG.
            Do While I < anz


3:
                If dgElastisch.Rows(I).Cells("clZ").Value Is Nothing Or String.IsNullOrWhiteSpace(dgElastisch.Rows(I).Cells("clZ").Value) = True Then
                Else
4:
                    ' Unlike Chart1, moments keep their sign here and heights include
                    ' Einspannhorizont. Each point is labelled with two decimals.
                    ChartMd.Series("Md").Points.AddXY(CDbl(dgElastisch.Rows(I - 1).Cells("clMd").Value), CDbl(dgElastisch.Rows(I).Cells("clZ").Value + ClassAxisVMVariables.Einspannhorizont))
                    ChartMd.Series("Md").Points(ChartMd.Series("Md").Points.Count - 1).Label = FormatNumber(CDbl(dgElastisch.Rows(I - 1).Cells("clMd").Value), 2)
                End If
                I = I + 1
            Loop

            If tb_Md.Enabled = True And tb_Vd.Enabled = True And tb_Nd.Enabled = True Then
                If AnzahlGeschosse >= 2 Then
                    I = AnzahlGeschosse - 2
                    ChartMd.Series("Md").Points.AddXY(CDbl(dgElastisch.Rows(I).Cells("clMd").Value), hs + ClassAxisVMVariables.Einspannhorizont)
                    ChartMd.Series("Md").Points(ChartMd.Series("Md").Points.Count - 1).Label = FormatNumber(CDbl(dgElastisch.Rows(I).Cells("clMd").Value), 2)
                End If
7:
                ChartMd.Series("Md").Points.AddXY(MdEG, ClassAxisVMVariables.Einspannhorizont)
                ChartMd.Series("Md").Points(ChartMd.Series("Md").Points.Count - 1).Label = FormatNumber(MdEG, 2)
            Else
                ChartMd.Series("Md").Points.AddXY(MdEG, ClassAxisVMVariables.Einspannhorizont)
                ChartMd.Series("Md").Points(ChartMd.Series("Md").Points.Count - 1).Label = FormatNumber(MdEG, 2)
            End If

8:
            If reportvaluestosendDIAGRAMMMD IsNot Nothing Then reportvaluestosendDIAGRAMMMD.Dispose()
            reportvaluestosendDIAGRAMMMD = New Bitmap(ChartMd.Width, ChartMd.Height)
19:
            ChartMd.DrawToBitmap(reportvaluestosendDIAGRAMMMD, ChartMd.DisplayRectangle)

20:
            ' Bars sit at integer x from 1 to AnzahlGeschosse; the half-unit margins centre them
            ' in the plot area.
            ChartVd.ChartAreas(0).AxisX.Maximum = AnzahlGeschosse + 0.5
21:
            ChartVd.ChartAreas(0).AxisX.Minimum = 0.5
            ChartVd.ChartAreas(0).AxisX.Crossing = 0.5
23:
            ChartVd.ChartAreas(0).AxisX.CustomLabels.Clear()
29:
            ChartVd.Series("Vd").Points.Clear()
            I = 0
            If tb_Md.Enabled = True And tb_Vd.Enabled = True And tb_Nd.Enabled = True Then
30:
                anz = AnzahlGeschosse - 2
            Else
                anz = AnzahlGeschosse - 1
            End If
31:
            Dim sIndex As Integer
            Do Until I > anz

32:
                sIndex = ChartVd.Series("Vd").Points.AddXY(AnzahlGeschosse - I, dgElastisch.Rows(I).Cells("clVd").Value)
                ' The label is the storey name over the raw cell value. BarLabelStyle Outside is a
                ' chart custom property that draws it outside the bar.
                ChartVd.Series("Vd").Points(sIndex).Label = dgElastisch.Rows(I).Cells("clGeschoss").Value & vbCrLf & dgElastisch.Rows(I).Cells("clVd").Value
                ChartVd.Series("Vd").Points(sIndex)("BarLabelStyle") = "Outside"
                I = I + 1
            Loop

            If tb_Md.Enabled = True And tb_Vd.Enabled = True And tb_Nd.Enabled = True Then
                sIndex = ChartVd.Series("Vd").Points.AddXY(1, VdEG)
                ChartVd.Series("Vd").Points(sIndex).Label = My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) & vbCrLf & VdEG
                ChartVd.Series("Vd").Points(sIndex)("BarLabelStyle") = "Outside"
            End If

            ' NaN lets the Y maximum follow the new values.
            ChartVd.ChartAreas(0).AxisY.Maximum = Double.NaN
80:
            If reportvaluestosendDIAGRAMMVD IsNot Nothing Then reportvaluestosendDIAGRAMMVD.Dispose()
            reportvaluestosendDIAGRAMMVD = New Bitmap(ChartVd.Width, ChartVd.Height)
190:
            ChartVd.DrawToBitmap(reportvaluestosendDIAGRAMMVD, ChartVd.DisplayRectangle)
201:
            ChartNd.ChartAreas(0).AxisX.Maximum = AnzahlGeschosse + 0.5
211:
            ChartNd.ChartAreas(0).AxisX.Minimum = 0.5
            ChartNd.ChartAreas(0).AxisX.Crossing = 0.5
231:
            ChartNd.ChartAreas(0).AxisX.CustomLabels.Clear()
241:
291:
            ChartNd.Series("Nd").Points.Clear()
            ' The Nd chart hides its X axis labels and relies on the bar labels for storey names.
            ChartNd.ChartAreas(0).AxisX.LabelStyle.Enabled = False
301:
            I = 0
            If tb_Md.Enabled = True And tb_Vd.Enabled = True And tb_Nd.Enabled = True Then
                anz = AnzahlGeschosse - 2
            Else
                anz = AnzahlGeschosse - 1
            End If
311:
            ' Uses the same row-to-x mapping as the Vd loop.
            Do Until I > anz
321:
                sIndex = ChartNd.Series("Nd").Points.AddXY(AnzahlGeschosse - I, dgElastisch.Rows(I).Cells("clNd").Value)
                ChartNd.Series("Nd").Points(sIndex).Label = dgElastisch.Rows(I).Cells("clGeschoss").Value & vbCrLf & dgElastisch.Rows(I).Cells("clNd").Value
                ChartNd.Series("Nd").Points(sIndex)("BarLabelStyle") = "Outside"
                I = I + 1
            Loop
3411:
            If tb_Md.Enabled = True And tb_Vd.Enabled = True And tb_Nd.Enabled = True Then
                sIndex = ChartNd.Series("Nd").Points.AddXY(1, NdEG)
                ChartNd.Series("Nd").Points(sIndex).Label = My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) & vbCrLf & NdEG
                ChartNd.Series("Nd").Points(sIndex)("BarLabelStyle") = "Outside"
            End If
361:
            ChartNd.ChartAreas(0).AxisY.Maximum = Double.NaN
801:
            If reportvaluestosendDIAGRAMMND IsNot Nothing Then reportvaluestosendDIAGRAMMND.Dispose()
            reportvaluestosendDIAGRAMMND = New Bitmap(ChartNd.Width, ChartNd.Height)
1901:
            ChartNd.DrawToBitmap(reportvaluestosendDIAGRAMMND, ChartNd.DisplayRectangle)
        Else
            ' With no storeys, all three report fields get fresh empty bitmaps sized to their
            ' charts.
            If reportvaluestosendDIAGRAMMMD IsNot Nothing Then reportvaluestosendDIAGRAMMMD.Dispose()
            reportvaluestosendDIAGRAMMMD = New Bitmap(ChartMd.Width, ChartMd.Height)
            If reportvaluestosendDIAGRAMMVD IsNot Nothing Then reportvaluestosendDIAGRAMMVD.Dispose()
            reportvaluestosendDIAGRAMMVD = New Bitmap(ChartVd.Width, ChartVd.Height)
            If reportvaluestosendDIAGRAMMND IsNot Nothing Then reportvaluestosendDIAGRAMMND.Dispose()
            reportvaluestosendDIAGRAMMND = New Bitmap(ChartNd.Width, ChartNd.Height)
        End If
        Exit Sub
Error_Handler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

End Class
