' Fills the form's formula captions and redraws its two charts from the form's current values.
' WriteOffsetTextToRichTextBox rebuilds each RichTextBox caption piece by piece, using selection
' formatting to make subscripts and superscripts, and picks some symbols by Norm. ChartUpdate runs
' only once FormLoaded is True. It overwrites the points of Chart1's first series with a piecewise
' curve over x from 0.001 to 4, split at Tbsel, Tcsel and Tdsel and scaled by Agd, Gammasel, Ssel
' and q. Chart2Update keeps one stacked column series per lbZ entry and sizes each column from the
' differences between neighbouring lbZ values. Each method shows any runtime error in a message
' box and then closes the form.
Partial Public Class ErsatzKraftMaske
    Inherits Form

    ''' <summary>
    ''' Each caption is built by clearing the box and then inserting text through SelectedText in
    ''' several pieces. Any SelectionFont, SelectionColor or SelectionCharOffset set before an
    ''' insertion applies to the text inserted next, and the caret stays after that text. A negative
    ''' char offset lowers the next piece as a subscript and a positive one raises it as a
    ''' superscript. The order of the assignments therefore shapes the output: T, then a lowered B,
    ''' then ' =' reads as T with subscript B followed by an equals sign.
    ''' </summary>
    Private Sub WriteOffsetTextToRichTextBox()
        On Error GoTo Err_Handler
        RichTextBox1.Clear()
        RichTextBox2.Clear()
        RichTextBox3.Clear()
        rtbagd.Clear()
        rtbgamma.Clear()
        RichTextBox6.Clear()
        RichTextBox7.Clear()
        RichTextBox8.Clear()
        RichTextBox9.Clear()
        RichTextBox10.Clear()
        RichTextBox11.Clear()
        RichTextBox12.Clear()
        lblBeta.Clear()

        RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
        RichTextBox2.SelectionAlignment = HorizontalAlignment.Left
        RichTextBox3.SelectionAlignment = HorizontalAlignment.Left
        rtbagd.SelectionAlignment = HorizontalAlignment.Left
        rtbgamma.SelectionAlignment = HorizontalAlignment.Left
        RichTextBox6.SelectionAlignment = HorizontalAlignment.Left
        RichTextBox7.SelectionAlignment = HorizontalAlignment.Left
        RichTextBox8.SelectionAlignment = HorizontalAlignment.Left
        RichTextBox9.SelectionAlignment = HorizontalAlignment.Left
        RichTextBox10.SelectionAlignment = HorizontalAlignment.Left
        RichTextBox11.SelectionAlignment = HorizontalAlignment.Left
        RichTextBox12.SelectionAlignment = HorizontalAlignment.Left
        lblBeta.SelectionAlignment = HorizontalAlignment.Left

        RichTextBox1.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox2.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox3.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        rtbagd.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        ' rtbgamma alone starts in 11-point Times New Roman for its γ; its subscript and the ' ='
        ' after it go back to Arial.
        rtbgamma.SelectionFont = New Font("Times New Roman", 11, FontStyle.Bold)
        RichTextBox6.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox7.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox8.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox9.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox10.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox11.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox12.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblBeta.SelectionFont = New Font("Arial", 9, FontStyle.Bold)

        RichTextBox1.SelectionColor = Color.Black
        RichTextBox2.SelectionColor = Color.Black
        RichTextBox3.SelectionColor = Color.Black
        rtbagd.SelectionColor = Color.Black
        rtbgamma.SelectionColor = Color.Black
        RichTextBox6.SelectionColor = Color.Black
        RichTextBox7.SelectionColor = Color.Black
        RichTextBox8.SelectionColor = Color.Black
        RichTextBox9.SelectionColor = Color.Black
        RichTextBox10.SelectionColor = Color.Black
        RichTextBox11.SelectionColor = Color.Black
        RichTextBox12.SelectionColor = Color.Black
        lblBeta.SelectionColor = Color.Black

        ' First piece, in 9 point. RichTextBox9 and lblBeta get their whole text here and nothing
        ' is added to them later. RichTextBox12 continues below.
        RichTextBox1.SelectedText = "T"
        RichTextBox2.SelectedText = "T"
        RichTextBox3.SelectedText = "T"
        rtbagd.SelectedText = "a"
        rtbgamma.SelectedText = "γ"
        RichTextBox6.SelectedText = "T"
        RichTextBox7.SelectedText = "T"
        RichTextBox8.SelectedText = "T = C"
        ' Norm chooses the letter for RichTextBox9 and both direction boxes: u when it is SIA, d
        ' for any other value.
        If Norm = "SIA" Then
            RichTextBox9.SelectedText = "T = 2√u"
            RichTextBox10.SelectedText = "u"
            RichTextBox11.SelectedText = "u"
        Else
            RichTextBox9.SelectedText = "T = 2√d"
            RichTextBox10.SelectedText = "d"
            RichTextBox11.SelectedText = "d"
        End If
        RichTextBox12.SelectedText = "T = "
        lblBeta.SelectedText = "ß = "

        ' Second piece, for the subscripts: 7 point, lowered by 5. RichTextBox12 instead stays at
        ' 9 point and is raised by 5, so its n becomes a superscript.
        RichTextBox1.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        RichTextBox2.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        RichTextBox3.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        rtbagd.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        rtbgamma.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        RichTextBox6.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        RichTextBox7.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        RichTextBox8.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        RichTextBox10.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        RichTextBox11.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        RichTextBox12.SelectionFont = New Font("Arial", 9, FontStyle.Bold)

        RichTextBox1.SelectionCharOffset = -5
        RichTextBox2.SelectionCharOffset = -5
        RichTextBox3.SelectionCharOffset = -5
        rtbagd.SelectionCharOffset = -5
        rtbgamma.SelectionCharOffset = -5
        RichTextBox6.SelectionCharOffset = -5
        RichTextBox7.SelectionCharOffset = -5
        RichTextBox8.SelectionCharOffset = -5
        RichTextBox10.SelectionCharOffset = -5
        RichTextBox11.SelectionCharOffset = -5
        RichTextBox12.SelectionCharOffset = 5

        RichTextBox1.SelectedText = "B"
        RichTextBox2.SelectedText = "C"
        RichTextBox3.SelectedText = "D"
        If Norm = "SIA" Then
            rtbagd.SelectedText = "gd"
        Else
            rtbagd.SelectedText = "gR"
        End If
        rtbgamma.SelectedText = "f"
        ' Direction words come from resources keyed by xRichtung or yRichtung plus ResourceEnding.
        ' If no such key exists, GetString returns Nothing, which & joins as an empty string, so
        ' only the parentheses remain.
        RichTextBox6.SelectedText = "(" & My.Resources.ResourceManager.GetString($"xRichtung{ResourceEnding}") & ")"
        RichTextBox7.SelectedText = "(" & My.Resources.ResourceManager.GetString($"yRichtung{ResourceEnding}") & ")"
        RichTextBox8.SelectedText = "t"
        RichTextBox10.SelectedText = "(" & My.Resources.ResourceManager.GetString($"xRichtung{ResourceEnding}") & ") [m]"
        RichTextBox11.SelectedText = "(" & My.Resources.ResourceManager.GetString($"yRichtung{ResourceEnding}") & ") [m]"
        RichTextBox12.SelectedText = "n"

        RichTextBox1.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox2.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox3.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        rtbagd.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        rtbgamma.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox6.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox7.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox8.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox10.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox11.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        RichTextBox12.SelectionFont = New Font("Arial", 9, FontStyle.Bold)

        ' The offset goes back to 0 so the equals signs sit on the baseline. In RichTextBox12 the
        ' '/' sits between the raised n and the lowered 10 added next.
        RichTextBox1.SelectionCharOffset = 0
        RichTextBox2.SelectionCharOffset = 0
        RichTextBox3.SelectionCharOffset = 0
        rtbagd.SelectionCharOffset = 0
        rtbgamma.SelectionCharOffset = 0
        RichTextBox6.SelectionCharOffset = 0
        RichTextBox7.SelectionCharOffset = 0
        RichTextBox8.SelectionCharOffset = 0
        RichTextBox10.SelectionCharOffset = 0
        RichTextBox11.SelectionCharOffset = 0
        RichTextBox12.SelectionCharOffset = 0

        RichTextBox1.SelectedText = " ="
        RichTextBox2.SelectedText = " ="
        RichTextBox3.SelectedText = " ="
        rtbagd.SelectedText = " ="
        rtbgamma.SelectedText = " ="
        RichTextBox6.SelectedText = " ="
        RichTextBox7.SelectedText = " ="
        RichTextBox8.SelectedText = " x h"
        RichTextBox10.SelectedText = " ="
        RichTextBox11.SelectedText = " ="
        RichTextBox12.SelectedText = "/"

        ' RichTextBox8 ends with a raised 7-point 0.75, giving C with subscript t, then ' x h'
        ' with exponent 0.75. RichTextBox12 ends with a lowered 9-point 10.
        RichTextBox8.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        RichTextBox12.SelectionFont = New Font("Arial", 9, FontStyle.Bold)

        RichTextBox8.SelectionCharOffset = 5
        RichTextBox12.SelectionCharOffset = -5
        RichTextBox8.SelectedText = "0.75"
        RichTextBox12.SelectedText = "10"


        ' All eight lblTx/lblTy boxes get the same three-piece caption: T, a lowered direction
        ' word from resources, and ' = '. Each box keeps its own selection state, so the
        ' interleaved order used for the first pair gives the same result as the separate blocks
        ' for the others.
        lblTx1.Clear()
        lblTx2.Clear()
        lblTx3.Clear()
        lblTx4.Clear()
        lblTy1.Clear()
        lblTy2.Clear()
        lblTy3.Clear()
        lblTy4.Clear()

        lblTx1.SelectionAlignment = HorizontalAlignment.Left
        lblTy1.SelectionAlignment = HorizontalAlignment.Left
        lblTx1.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTy1.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTx1.SelectionColor = Color.Black
        lblTy1.SelectionColor = Color.Black
        lblTx1.SelectedText = "T"
        lblTy1.SelectedText = "T"
        lblTx1.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        lblTx1.SelectionCharOffset = -5
        lblTy1.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        lblTy1.SelectionCharOffset = -5
        lblTx1.SelectedText = "(" & My.Resources.ResourceManager.GetString($"xRichtung{ResourceEnding}") & ")"
        lblTx1.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTy1.SelectedText = "(" & My.Resources.ResourceManager.GetString($"yRichtung{ResourceEnding}") & ")"
        lblTy1.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTx1.SelectionCharOffset = 0
        lblTx1.SelectedText = " = "
        lblTy1.SelectionCharOffset = 0
        lblTy1.SelectedText = " = "

        lblTx2.SelectionAlignment = HorizontalAlignment.Left
        lblTx2.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTx2.SelectionColor = Color.Black
        lblTx2.SelectedText = "T"
        lblTx2.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        lblTx2.SelectionCharOffset = -5
        lblTx2.SelectedText = "(" & My.Resources.ResourceManager.GetString($"xRichtung{ResourceEnding}") & ")"
        lblTx2.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTx2.SelectionCharOffset = 0
        lblTx2.SelectedText = " = "

        lblTy2.SelectionAlignment = HorizontalAlignment.Left
        lblTy2.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTy2.SelectionColor = Color.Black
        lblTy2.SelectedText = "T"
        lblTy2.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        lblTy2.SelectionCharOffset = -5
        lblTy2.SelectedText = "(" & My.Resources.ResourceManager.GetString($"yRichtung{ResourceEnding}") & ")"
        lblTy2.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTy2.SelectionCharOffset = 0
        lblTy2.SelectedText = " = "

        lblTx3.SelectionAlignment = HorizontalAlignment.Left
        lblTx3.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTx3.SelectionColor = Color.Black
        lblTx3.SelectedText = "T"
        lblTx3.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        lblTx3.SelectionCharOffset = -5
        lblTx3.SelectedText = "(" & My.Resources.ResourceManager.GetString($"xRichtung{ResourceEnding}") & ")"
        lblTx3.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTx3.SelectionCharOffset = 0
        lblTx3.SelectedText = " = "

        lblTy3.SelectionAlignment = HorizontalAlignment.Left
        lblTy3.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTy3.SelectionColor = Color.Black
        lblTy3.SelectedText = "T"
        lblTy3.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        lblTy3.SelectionCharOffset = -5
        lblTy3.SelectedText = "(" & My.Resources.ResourceManager.GetString($"yRichtung{ResourceEnding}") & ")"
        lblTy3.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTy3.SelectionCharOffset = 0
        lblTy3.SelectedText = " = "

        lblTx4.SelectionAlignment = HorizontalAlignment.Left
        lblTx4.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTx4.SelectionColor = Color.Black
        lblTx4.SelectedText = "T"
        lblTx4.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        lblTx4.SelectionCharOffset = -5
        lblTx4.SelectedText = "(" & My.Resources.ResourceManager.GetString($"xRichtung{ResourceEnding}") & ")"
        lblTx4.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTx4.SelectionCharOffset = 0
        lblTx4.SelectedText = " = "

        lblTy4.SelectionAlignment = HorizontalAlignment.Left
        lblTy4.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTy4.SelectionColor = Color.Black
        lblTy4.SelectedText = "T"
        lblTy4.SelectionFont = New Font("Arial", 7, FontStyle.Bold)
        lblTy4.SelectionCharOffset = -5
        lblTy4.SelectedText = "(" & My.Resources.ResourceManager.GetString($"yRichtung{ResourceEnding}") & ")"
        lblTy4.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        lblTy4.SelectionCharOffset = 0
        lblTy4.SelectedText = " = "

        Exit Sub
' Err.Erl gives the last numeric line label passed before the error. This method has no such
' labels, so it reports 0. After the message the form is closed.
Err_Handler: MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Recomputes Chart1's curve in place. It never adds or removes points; it walks the existing
    ''' points of series 0 in order and sets each one's x and y. The number of points is therefore
    ''' whatever the series already holds.
    ''' </summary>
    Private Sub ChartUpdate()
        On Error GoTo Err_Handler
        If FormLoaded = True Then
            Dim SAEGDUPunktY As Double
            Dim StepDouble As Double
            Dim SAEGDUMaxWert As Double = 0
            Dim PointsCounter As Long = 0
            Dim xi As Double
            xi = 1
            ' For SIA the entered agd is used as is; otherwise it is multiplied by the importance
            ' factor, as in CalculateFds. Empty text leaves Agd unchanged.
            If tbagd.Text <> "" Then
                ' Assigning the text converts it to a number, and text that does not convert
                ' raises an error that ends in Err_Handler. Agd is reloaded from the text on each
                ' call, so Gammasel is applied once per call and not piled up over repeated
                ' redraws.
                Agd = tbagd.Text
                If Norm <> "SIA" Then Agd = Agd * Gammasel
            End If
1:          SAEGDUPunktY = 0.0
2:          StepDouble = 0.001
            ' Stepping state. The first point sits at x = 0.001 instead of 0. After that, n picks
            ' the range: 0 covers 0 to Tbsel, 1 covers Tbsel to Tcsel, 2 covers Tcsel to Tdsel,
            ' and 3 or more covers Tdsel to 4. xi runs from 1 to 10 and picks the tenth within the
            ' range. With 41 points the last one reaches x = 4; any further points repeat the
            ' Tdsel-to-4 steps, because every n above 2 takes the last branch.
            n = 0
3:          While PointsCounter <> Chart1.Series(0).Points.Count

4:              If Norm = "SIA" Then
5:                  If StepDouble >= 0 And StepDouble <= Tbsel Then
6:                      SAEGDUPunktY = Gammasel * (Agd / 10) * Ssel * (0.67 + ((2.5 / (q) - 0.67) * (StepDouble / Tbsel)))
7:
                    ElseIf StepDouble >= Tbsel And StepDouble <= Tcsel Then
8:                      SAEGDUPunktY = 2.5 * Gammasel * (Agd / 10) * (Ssel / (q))
9:
                    ElseIf StepDouble >= Tcsel And StepDouble <= Tdsel Then
10:                     SAEGDUPunktY = 2.5 * Gammasel * (Agd / 10) * Ssel * (Tcsel / (StepDouble * (q)))
11:
                    ElseIf StepDouble >= Tdsel Then
12:                     SAEGDUPunktY = 2.5 * Gammasel * (Agd / 10) * Ssel * (Tcsel * Tdsel / ((StepDouble) ^ 2 * (q)))
16:
                    End If
                Else
                    ' Here Agd already holds agd times Gammasel (set above). At a range
                    ' boundary the earlier branch wins, and both neighbouring formulas give the
                    ' same value there.
                    If StepDouble >= 0 And StepDouble <= Tbsel Then
                        ' Example for this branch with Agd = 16, Ssel = 1.2 and q = 1.5. Near x =
                        ' 0 the ordinate is 1.6 × 1.2 × 2/3 = 1.28. It rises linearly to the
                        ' plateau 1.6 × 1.2 × 2.5 / 1.5 = 3.2 at Tbsel.
                        SAEGDUPunktY = (Agd / 10) * Ssel * (2 / 3 + ((StepDouble / Tbsel) * (2.5 / (q) - 2 / 3)))
                    ElseIf StepDouble >= Tbsel And StepDouble <= Tcsel Then
                        SAEGDUPunktY = (Agd / 10) * Ssel * 2.5 / q
                    ElseIf StepDouble >= Tcsel And StepDouble <= Tdsel Then
                        ' Past Tcsel the plateau falls as Tcsel/x. With the numbers above and x =
                        ' 2 × Tcsel, this gives 3.2 / 2 = 1.6.
                        SAEGDUPunktY = (Agd / 10) * Ssel * (2.5 / (q)) * (Tcsel / StepDouble)
                    ElseIf StepDouble >= Tdsel Then
                        ' Beyond Tdsel the fall steepens to Tcsel × Tdsel / x², which meets the
                        ' previous formula at x = Tdsel.
                        SAEGDUPunktY = (Agd / 10) * Ssel * (2.5 / q) * (Tcsel * Tdsel / (StepDouble ^ 2))
                    End If

                End If
17:             Chart1.Series(0).Points(PointsCounter).SetValueXY(StepDouble, SAEGDUPunktY)
                ' A value label with three decimals is shown only at points whose x equals Tbsel
                ' or Tdsel. Every other point has its label switched off, which also clears labels
                ' left from an earlier call.
                If StepDouble = Tbsel Or StepDouble = Tdsel Then
                    Chart1.Series(0).Points(PointsCounter).IsValueShownAsLabel = True
                    Chart1.Series(0).Points(PointsCounter).LabelFormat = "0.000"
                    Chart1.Series(0).Points(PointsCounter).CustomProperties = "LabelStyle=TopRight"
                Else
                    Chart1.Series(0).Points(PointsCounter).IsValueShownAsLabel = False
                End If
                ' Running maximum of the ordinates, starting at 0; it sizes the y-axis after the
                ' loop.
                If SAEGDUPunktY > SAEGDUMaxWert Then
                    SAEGDUMaxWert = SAEGDUPunktY
                Else
                    SAEGDUMaxWert = SAEGDUMaxWert
                End If
                PointsCounter += 1
                ' Computes the x of the next point from the current n and xi before they advance.
                ' For example, with Tbsel = 0.2 the first range yields 0.02, 0.04, … up to 0.2.
                If n = 0 Then
                    StepDouble = ((Tbsel - 0) / 10) * xi
                ElseIf n = 1 Then
                    StepDouble = Tbsel + (((Tcsel - Tbsel) / 10) * xi)
                ElseIf n = 2 Then
                    StepDouble = Tcsel + (((Tdsel - Tcsel) / 10) * xi)
                Else
                    StepDouble = Tdsel + (((4 - Tdsel) / 10) * xi)
                End If
18:             xi += 1
                ' After ten steps a range is finished, so n moves on to the next one and xi
                ' restarts at 1.
                If xi > 10 Then
                    n += 1
                    xi = 1
                End If
19:
            End While
            ' Adds headroom of one tenth above the highest ordinate: a maximum of 3.2 gives an
            ' axis top of 3.52. The x-axis ends at 4, matching the end of the stepping.
            Chart1.ChartAreas(0).AxisY.Maximum = SAEGDUMaxWert + SAEGDUMaxWert / 10
            Chart1.ChartAreas(0).AxisX.Maximum = 4
            ' The x-axis must already hold at least three custom labels. Each is pinned to a band
            ' of ±0.005 around Tbsel, Tcsel or Tdsel, so it appears under that corner of the
            ' curve.
            Chart1.ChartAreas(0).AxisX.CustomLabels(0).FromPosition = Tbsel - 0.005
            Chart1.ChartAreas(0).AxisX.CustomLabels(1).FromPosition = Tcsel - 0.005
            Chart1.ChartAreas(0).AxisX.CustomLabels(2).FromPosition = Tdsel - 0.005
            Chart1.ChartAreas(0).AxisX.CustomLabels(0).ToPosition = Tbsel + 0.005
            Chart1.ChartAreas(0).AxisX.CustomLabels(1).ToPosition = Tcsel + 0.005
            Chart1.ChartAreas(0).AxisX.CustomLabels(2).ToPosition = Tdsel + 0.005
        End If
        Exit Sub
' This method carries numeric labels, so Err.Erl reports the last one passed before the error,
' which helps tell which step failed.
Err_Handler: MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
    End Sub

    ''' <summary>
    ''' First brings the series count to the lbZ item count, by adding series at the end or removing
    ''' them from the front. Then it rewrites every series' single point.
    ''' </summary>
    Private Sub Chart2Update()
        On Error GoTo Err_Handler
        Dim PointsCounter As Integer
        Dim ZbackwardCounter As Long

20001:  Adder += 1
20002:  If lbZ.Items.Count > Chart2.Series.Count Then
20003:      While (Chart2.Series.Count <> lbZ.Items.Count)
20004:          Chart2.Series.Add("S= " & Chart2.Series.Count & Adder)
                ' A new series gets one placeholder point at (0.5, 1), which the fill loop
                ' overwrites; its label is drawn red at the bottom of its column. Adder is raised
                ' on every call and is part of the name, so a new name does not clash with a
                ' series still in the collection.
                Chart2.Series(Chart2.Series.Count - 1).Points.Add().SetValueXY(0.5, 1)
                Chart2.Series(Chart2.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
                Chart2.Series(Chart2.Series.Count - 1).Color = Color.LightGray
                Chart2.Series(Chart2.Series.Count - 1).BorderColor = Color.DarkGray
                Chart2.Series(Chart2.Series.Count - 1).Points(0).LabelForeColor = Color.Red
                Chart2.Series(Chart2.Series.Count - 1).Points(0).CustomProperties = "LabelStyle=Bottom"
20005:
            End While
20006:
20016:
        ElseIf lbZ.Items.Count < Chart2.Series.Count Then
20017:      While (Chart2.Series.Count <> lbZ.Items.Count)
20018:          Chart2.Series.RemoveAt(0)
20019:
            End While
20020:
20029:
        End If
        ' When lbZ is empty, every series has already been removed above, and the axis limits stay
        ' as they were.
        If lbZ.Items.Count <> 0 Then
            PointsCounter = 0
            ' Series are filled from the bottom up while lbZ is read from its end, so series 0
            ' pairs with the last lbZ entry. lbGeschosse must have at least as many items as lbZ,
            ' because labels are read at the same indices.
            ZbackwardCounter = lbZ.Items.Count - 1
20021:      While (PointsCounter <> lbZ.Items.Count)

20022:          Chart2.Series(PointsCounter).Points(0).Label = lbGeschosse.Items(ZbackwardCounter).ToString()
                If PointsCounter = 0 Then
                    Chart2.Series(PointsCounter).Points(0).SetValueXY(0.5, lbZ.Items(lbZ.Items.Count - 1))
                Else
                    ' Each column above the first has the height of the gap between two
                    ' neighbouring entries. Example with lbZ = 9, 6, 3: series 0 gets 3, series 1
                    ' gets 6 − 3 = 3 and series 2 gets 9 − 6 = 3, so the stacked tops land at 3, 6
                    ' and 9. Entries are expected in falling order; otherwise a height goes
                    ' negative.
                    Chart2.Series(PointsCounter).Points(0).SetValueXY(0.5, lbZ.Items(ZbackwardCounter) - lbZ.Items(ZbackwardCounter + 1))
                End If
                ZbackwardCounter -= 1
                PointsCounter += 1
20028:
            End While
            ' lbZ(0), the top of the stack, sets the y-axis maximum, but never below 25; the
            ' minimum is pinned to 0.
            If lbZ.Items(0) < 25 Then
                Chart2.ChartAreas(0).AxisY.Maximum = 25
            Else
                Chart2.ChartAreas(0).AxisY.Maximum = lbZ.Items(0)
            End If
            Chart2.ChartAreas(0).AxisY.Minimum = 0
        End If
        Exit Sub
' As in ChartUpdate, Err.Erl reports the last numeric label passed, such as one inside the add,
' remove or fill loops.
Err_Handler: MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
    End Sub
End Class
