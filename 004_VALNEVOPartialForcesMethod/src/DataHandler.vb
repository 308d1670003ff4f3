' Builds a list of steel beam, rib and truss members from an AxisVM model, then charts the forces
' and exploitation of whichever member is picked on the TSV form. The member scan runs on a
' BackgroundWorker while a modal loading dialog blocks the caller, and it appends to three
' parallel lists (display text, member UID, cached cross section) that must keep the same indices.
' LoadElement builds each entry's cross section once and has LoadForces fill the shared per-sample
' force arrays and dblMemberX. It then stores a TSVExploit in tsvD, which ShowTable and
' DrawHandler read for the marker and table. SetLoadCase must come before LoadElement and
' SetThreshold before drawing, because the load case selects the results that are read and the
' threshold decides the chart colour.
Imports AxisVM
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Public Class DataHandler
    Private _AxisModel As AxisModel
    Private _filter As Filter
    Private _TSV As TSV
    ''' <summary>
    ''' currentAction, ghandler and _CrossSection are public or shared state: _CrossSection always
    ''' holds the section of the element most recently loaded by LoadElement.
    ''' </summary>
    Private currentAction As String
    ''' <summary>
    ''' True from StartLoading until bw_RunWorkerCompleted; while set, RefreshForm leaves the combo
    ''' box alone because the worker is still appending to _tsElements.
    ''' </summary>
    Private inLoadingProgress As Boolean
    Private bw As BackgroundWorker
    Private _loading As loading
    Private ghandler As Graphics
    ''' <summary>
    ''' Display strings for the element combo box; entry i belongs to the same member as
    ''' _tsElementsMemberUIDs(i) and lstCrossSection(i).
    ''' </summary>
    Private _tsElements As List(Of String)
    Private _tsElementsMemberUIDs As List(Of Long)

    Public _CrossSection As CrossSection
    ''' <summary>
    ''' Starts with a Nothing placeholder per element; LoadElement replaces it with a built
    ''' CrossSection the first time that index is shown, and later calls reuse it.
    ''' </summary>
    Private lstCrossSection As List(Of CrossSection)

    ''' <summary>
    ''' -1 means no load case has been chosen; LoadElement then returns 0 without reading anything.
    ''' </summary>
    Private _analysisType As Long
    Private _loadID As Long
    Private _loadType As Long
    Public Sub New(avmModel As AxisModel, form As TSV)
        _AxisModel = avmModel
        _TSV = form
        _tsElements = New List(Of String)
        _tsElementsMemberUIDs = New List(Of Long)
        lstCrossSection = New List(Of CrossSection)
        bw = New BackgroundWorker()
        inLoadingProgress = False
        ' The -1 sentinel holds until SetLoadCase is called, so selecting an element before that
        ' draws nothing.
        _analysisType = -1
    End Sub

    ''' <summary>
    ''' Copies the loaded element names into the form's combo box and selects the first one, but
    ''' only when no background load is running.
    ''' </summary>
    Public Sub RefreshForm()
        If Not inLoadingProgress Then
            _TSV.tsElements.Items.Clear()
            For Each item In _tsElements
                _TSV.tsElements.Items.Add(item)
            Next
            If _tsElements.Count > 0 Then _TSV.tsElements.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Clears all three parallel lists together so their indices stay aligned, then runs the member
    ''' scan; because StartLoading shows a modal dialog, this returns only after the scan finishes,
    ''' fails or is cancelled.
    ''' </summary>
    Public Sub LoadBeams(ByRef fltr As Object)
        _filter = fltr
        If _tsElements IsNot Nothing Then _tsElements.Clear()
        If _tsElementsMemberUIDs IsNot Nothing Then _tsElementsMemberUIDs.Clear()
        If lstCrossSection IsNot Nothing Then lstCrossSection.Clear()
        StartLoading("LoadBeams")
    End Sub

    ''' <summary>
    ''' Removes the same index from all three lists so the text, UID and cached cross section keep
    ''' matching; an index outside the list throws ArgumentOutOfRangeException from the first
    ''' RemoveAt.
    ''' </summary>
    Public Sub RemoveElement(index As Integer)
        _tsElements.RemoveAt(index)
        _tsElementsMemberUIDs.RemoveAt(index)
        lstCrossSection.RemoveAt(index)
    End Sub

    ''' <summary>
    ''' Exploitation value per force sample, taken from tsvD after SetupExploit; its indices match
    ''' dblMemberX.
    ''' </summary>
    Public dblExploit As Double()
    ''' <summary>
    ''' Returns 0 when no load case is set, -1 when the member type is not beam, rib or truss or its
    ''' section varies along the member, and otherwise the maximum exploitation. It fills the force
    ''' chart, the exploitation chart, the marker and the table as the flags request.
    ''' </summary>
    Public Function LoadElement(index As Integer, drawForces As Boolean, drawTSV As Boolean, bshowTable As Boolean) As Double
        Dim lngPointCount As Long
        If _analysisType = -1 Then Return 0
        Dim lngMaterialId As Long, lngStartCrossSectionId As Long, lngEndCrossSectionId As Long
        Dim avmMembers As IAxisVMMembers = _AxisModel.members
        Dim avmMember As AxisVM.AxisVMMember
        Dim avmCrossSection As AxisVM.AxisVMCrossSection = New AxisVM.AxisVMCrossSection

        ' The cross section is built only on the first visit to this index and cached in
        ' lstCrossSection afterwards.
        If lstCrossSection(index) Is Nothing Then
            ' The stored UID is turned back into the member's current index in the model's member
            ' collection.
            avmMember = avmMembers(avmMembers.get_IndexOfUID(_tsElementsMemberUIDs.Item(index)))

            If avmMember.MemberType = ELineType.ltBeam Then
                avmMember.GetBeamData(lngMaterialId, lngStartCrossSectionId, lngEndCrossSectionId, Nothing, Nothing)
            ElseIf avmMember.MemberType = ELineType.ltRib Then
                avmMember.GetRibData(lngMaterialId, lngStartCrossSectionId, lngEndCrossSectionId, Nothing, Nothing)
            ElseIf avmMember.MemberType = ELineType.ltTruss Then
                Dim nonlinearity As AxisVM.ELineNonLinearity
                Dim EACR As Double
                avmMember.GetTrussData(lngMaterialId, lngStartCrossSectionId, nonlinearity, EACR)
                ' Trusses give no separate cross-section id, so it is set equal to lngStartCrossSectionId
                ' and the comparison below takes the LoadCrossSection path.
                lngEndCrossSectionId = lngStartCrossSectionId
            Else
                Return -1
            End If
            avmCrossSection = _AxisModel.crossSections(lngStartCrossSectionId)
            ' Different start and end sections mark the element with SetNotHVH; the later checks
            ' on IsNotHVH then take the error-picture path and return -1.
            If lngStartCrossSectionId <> lngEndCrossSectionId Then
                lstCrossSection(index) = New CrossSection(_AxisModel)
                lstCrossSection.Item(index).SetNotHVH()
            Else
                lstCrossSection(index) = New CrossSection(_AxisModel)
                lstCrossSection.Item(index).LoadCrossSection(avmCrossSection, _AxisModel.materials.Item(lngMaterialId))
            End If
        End If
        _CrossSection = lstCrossSection(index)
        ' The form is resized to a fixed height of 606 pixels whenever an element is loaded.
        _TSV.Height = 606

        If Not _CrossSection.IsNotHVH Then
            _TSV.DrawCrossSection(_CrossSection)
        End If

        ' An upper bound of 7 gives eight slots in VB; only indices 0 to 6 are created, filled and
        ' added to the chart.
        Dim arrForces(7) As Series
        Dim i As Integer

        If Not _CrossSection.IsNotHVH Then
            For i = 0 To 6
                arrForces(i) = New Series
            Next

            arrForces(0).Name = "My"
            arrForces(1).Name = "MyD"
            arrForces(2).Name = "Mz"
            arrForces(3).Name = "Nx"
            arrForces(4).Name = "Tx"
            arrForces(5).Name = "Vy"
            arrForces(6).Name = "Vz"
            ' lngPointCount receives the number of sampled positions. It is local and starts at 0,
            ' which the counting in LoadForces depends on.
            LoadForces(_AxisModel.members.get_IndexOfUID(_tsElementsMemberUIDs.Item(index)), lngPointCount, arrForces, True)
            ' Clears any earlier series on the force chart, marshalling to the UI thread when
            ' needed, then adds the seven filled series as line charts.
            If drawForces Then
                If _TSV.chrForces.Series.Count > 0 Then
                    If _TSV.InvokeRequired Then
                        _TSV.Invoke(Sub() _TSV.chrForces.Series.Clear())
                    Else
                        _TSV.chrForces.Series.Clear()
                    End If

                End If
                For i = 0 To 6
                    _TSV.chrForces.Series.Add(arrForces(i))
                    _TSV.chrForces.Series.Item(i).ChartType = SeriesChartType.Line
                Next
            End If
        Else
            ' For a varying section, no forces are read: a snapshot of the exploitation chart is
            ' stamped with the localized error text at a quarter of its width and half its height
            ' and shown in picHandler.
            If drawForces Then
                _TSV.chrExploit.Series.Clear()
                ' Create a new Bitmap and draw the chart into the Bitmap.
                Dim bmp As Bitmap = New Bitmap(_TSV.chrExploit.Width, _TSV.chrExploit.Height, System.Drawing.Imaging.
                    PixelFormat.Format32bppArgb)
                Dim bmpRectangle As Rectangle = New Rectangle(0, 0, _TSV.chrExploit.Width, _TSV.chrExploit.Height)
                _TSV.chrExploit.DrawToBitmap(bmp, bmpRectangle)
                ' Display the Bitmap in the image control.
                Using ghandler As Graphics = Graphics.FromImage(bmp)
                    ghandler.DrawString(My.Resources.ResourceManager.GetString("ErrShape_" & _AxisModel.language),
                           New Font(_TSV.trvLoad.Font, FontStyle.Bold), Brushes.Black,
                           New PointF((_TSV.chrExploit.Width / 4), (_TSV.chrExploit.Height / 2)))
                    ' The empty Catch blocks absorb the exception thrown when either picture box
                    ' has no image yet, so the bitmap swap continues.
                    Try : _TSV.picCrossSection.Image.Dispose() : Catch : End Try
                    Try : _TSV.picHandler.Image.Dispose() : Catch : End Try
                    _TSV.picCrossSection.Image = Nothing

                End Using

                _TSV.picHandler.Image = bmp
            End If
            ' -1 is returned whether or not anything was drawn, so callers can tell an unsupported
            ' section from a real exploitation value.
            Return -1

        End If

        Dim dblMaxExploit As Double
        ' Kept in the tsvD field so that later ShowTable calls for this element read the same
        ' Exploit and Scale arrays.
        tsvD = New TSVExploit(_AxisModel, _CrossSection, Me)

        Dim dblScale As Double()
        dblMaxExploit = tsvD.SetupExploit(lngPointCount)
        ' Saved for the "maximum exploitation" row that ShowTable writes.
        dblMaximumExploit = dblMaxExploit

        dblExploit = tsvD.Exploit
        dblScale = tsvD.Scale
        If drawTSV Then
            If _TSV.chrExploit.Series.Count > 0 Then
                If _TSV.InvokeRequired Then
                    _TSV.Invoke(Sub() _TSV.chrExploit.Series.Clear())
                Else
                    _TSV.chrExploit.Series.Clear()
                End If
            End If
            If _TSV.InvokeRequired Then
                _TSV.Invoke(Sub() _TSV.chrExploit.Series.Add("Exploit"))
                _TSV.Invoke(Sub() _TSV.chrExploit.SuppressExceptions = True)
            Else
                _TSV.chrExploit.Series.Add("Exploit")
                _TSV.chrExploit.SuppressExceptions = True
            End If
            ' One point per force sample, with x and exploitation rounded to 3 decimals. The
            ' colour is set inside the loop but depends only on dblMaxExploit, so the whole line
            ' ends red when the maximum exceeds dblThreshold and blue otherwise. Example:
            ' threshold 1.0 and maximum 1.12 gives red.
            For intJ As Integer = 0 To lngPointCount - 1
                If _TSV.InvokeRequired Then
                    ' Invoke passes intJ as the lambda argument j, so each marshalled call adds
                    ' the point for that iteration's index.
                    _TSV.Invoke(Sub(j) _TSV.chrExploit.Series("Exploit").Points.AddXY(Math.Round(dblMemberX(j), 3), Math.Round(dblExploit(j), 3)), intJ)
                Else
                    _TSV.chrExploit.Series("Exploit").Points.AddXY(Math.Round(dblMemberX(intJ), 3), Math.Round(dblExploit(intJ), 3))
                End If
                If dblMaxExploit > dblThreshold Then
                    If _TSV.InvokeRequired Then
                        _TSV.Invoke(Sub() _TSV.chrExploit.Series("Exploit").Color = Color.Red)
                        _TSV.Invoke(Sub() _TSV.chrExploit.Series("Exploit").BorderWidth = 2)
                    Else
                        _TSV.chrExploit.Series("Exploit").Color = Color.Red
                        _TSV.chrExploit.Series("Exploit").BorderWidth = 2
                    End If
                Else
                    If _TSV.InvokeRequired Then
                        _TSV.Invoke(Sub() _TSV.chrExploit.Series("Exploit").Color = Color.Blue)
                        _TSV.Invoke(Sub() _TSV.chrExploit.Series("Exploit").BorderWidth = 2)
                    Else
                        _TSV.chrExploit.Series("Exploit").Color = Color.Blue
                        _TSV.chrExploit.Series("Exploit").BorderWidth = 2
                    End If
                End If
            Next

            If _TSV.InvokeRequired Then
                _TSV.Invoke(Sub() _TSV.chrExploit.Series("Exploit").ChartType = SeriesChartType.Line)
                _TSV.Invoke(Sub() _TSV.chrExploit.ChartAreas("ChartArea1").AxisX.RoundAxisValues())
            Else
                _TSV.chrExploit.Series("Exploit").ChartType = SeriesChartType.Line
                _TSV.chrExploit.ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            End If

            ' A red series gets a horizontal "Limit" line at the threshold, drawn from x = 0 to
            ' the last sample position so it spans the whole member.
            If _TSV.chrExploit.Series("Exploit").Color = Color.Red Then
                If _TSV.InvokeRequired Then
                    _TSV.Invoke(Sub() _TSV.chrExploit.Series.Add("Limit"))
                    _TSV.Invoke(Sub() _TSV.chrExploit.SuppressExceptions = True)
                    _TSV.Invoke(Sub() _TSV.chrExploit.Series("Limit").Points.AddXY(0, dblThreshold))
                    _TSV.Invoke(Sub() _TSV.chrExploit.Series("Limit").Points.AddXY(dblMemberX(dblMemberX.Length - 1), dblThreshold))
                    _TSV.Invoke(Sub() _TSV.chrExploit.Series("Limit").BorderWidth = 2)
                    _TSV.Invoke(Sub() _TSV.chrExploit.Series("Limit").ChartType = SeriesChartType.Line)
                Else
                    _TSV.chrExploit.Series.Add("Limit")
                    _TSV.chrExploit.SuppressExceptions = True
                    _TSV.chrExploit.Series("Limit").Points.AddXY(0, dblThreshold)
                    _TSV.chrExploit.Series("Limit").Points.AddXY(dblMemberX(dblMemberX.Length - 1), dblThreshold)
                    _TSV.chrExploit.Series("Limit").BorderWidth = 2
                    _TSV.chrExploit.Series("Limit").ChartType = SeriesChartType.Line
                End If
            End If

            ' The x axis is pinned from 0 to the last sampled position, which LoadForces sets to
            ' the summed length of the earlier lines plus the last section's offset.
            If _TSV.InvokeRequired Then
                _TSV.Invoke(Sub() _TSV.chrExploit.ChartAreas.Item(0).AxisX.Minimum = 0)
                _TSV.Invoke(Sub() _TSV.chrExploit.ChartAreas.Item(0).AxisX.Maximum = dblMemberX(dblMemberX.Length - 1))
                _TSV.Invoke(Sub() _TSV.chrExploit.Legends.Clear())
            Else
                _TSV.chrExploit.ChartAreas.Item(0).AxisX.Minimum = 0
                _TSV.chrExploit.ChartAreas.Item(0).AxisX.Maximum = dblMemberX(dblMemberX.Length - 1)
                _TSV.chrExploit.Legends.Clear()
            End If

            ' dblMemberX has one entry per sample, so this puts the marker on the middle sample.
            ' Example: 5 samples give CInt(4/2) = 2, and 6 samples give CInt(2.5) = 2 under
            ' banker's rounding.
            DrawHandler(dblMemberX(CInt((dblMemberX.Length - 1) / 2)))

            ' lngPointCount holds the point count here, so the table opens at the middle sample.
            ' CLng also rounds halves to even, so 5 → 2 and 7 → 4.
            If bshowTable Then ShowTable(CLng(lngPointCount / 2), dblMemberX(CInt(lngPointCount / 2)))
            If _TSV.InvokeRequired Then
                _TSV.Invoke(Sub() _TSV.gbxPosOnBeam.Visible = True)
            Else
                _TSV.gbxPosOnBeam.Visible = True
            End If
        End If

        ' The print and critical-element buttons are enabled only after an element has loaded
        ' successfully; both -1 returns leave before this point.
        If _TSV.InvokeRequired Then
            _TSV.Invoke(Sub() _TSV.tsPrint.Enabled = True)
            _TSV.Invoke(Sub() _TSV.tsPrintAll.Enabled = True)
            _TSV.Invoke(Sub() _TSV.tsCritical.Enabled = True)
        Else
            _TSV.tsPrint.Enabled = True
            _TSV.tsPrintAll.Enabled = True
            _TSV.tsCritical.Enabled = True
        End If
        LoadElement = dblMaxExploit
    End Function

    ''' <summary>
    ''' Set by LoadElement; ShowTable reads it, so ShowTable must not run before an element has been
    ''' loaded.
    ''' </summary>
    Private tsvD As TSVExploit
    ''' <summary>
    ''' lngPosx is the index of the sample at or left of the position, and dblPosx is the real
    ''' position along the member. Every force, the exploitation and the scale are linearly
    ''' interpolated between samples lngPosx and lngPosx+1. The results go into a six-row TSVOutput
    ''' list bound to dgvTSV.
    ''' </summary>
    Public Sub ShowTable(lngPosx As Long, dblPosx As Double)
        Dim dblExploit() As Double = tsvD.Exploit
        Dim dblScale() As Double = tsvD.Scale
        Dim tsvO As List(Of TSVOutput) = New List(Of TSVOutput)
        ' A negative index is raised to 0 so the left sample always exists.
        If lngPosx < 0 Then lngPosx = 0
        Dim dblMyOut As Double, dblNOut As Double, dblMwOut As Double, dblExploitOut As Double, dblVyOut As Double, dblMzOut As Double, dblVzOut As Double, dblScaleOut As Double, dblTxOut As Double
        ' The last sample has no right neighbour, so its stored values are shown directly instead
        ' of interpolated; an index past the last one still reaches the interpolation branch.
        If lngPosx = _shearY.Length - 1 Then
            If lngPosx > _shearY.Length - 1 Then lngPosx = _shearY.Length - 1
            dblMyOut = _momentY(lngPosx)
            dblNOut = _axialForces(lngPosx)
            dblExploitOut = dblExploit(lngPosx)
            dblVyOut = _shearY(lngPosx)
            dblMzOut = _momentZ(lngPosx)
            dblVzOut = _shearZ(lngPosx)
            dblScaleOut = dblScale(lngPosx)
            dblTxOut = _torsionMoment(lngPosx)
            dblMwOut = _momentYDerivative(lngPosx)
        Else
            ' Offsets 0 and 1 select the bracketing samples lngPosx and lngPosx+1. Example: x =
            ' 0.0 and 0.5 with My of 10 and 20, at dblPosx = 0.2, gives 10 + (20-10)/0.5*0.2 = 14.
            Dim distanceToStart As Integer = 0
            Dim distanceToEnd As Integer = 1

            dblMyOut = Interpolation(_momentY(lngPosx - distanceToStart), _momentY(lngPosx + distanceToEnd), dblMemberX(lngPosx + distanceToEnd) - dblMemberX(lngPosx - distanceToStart), dblPosx - dblMemberX(lngPosx - distanceToStart))
            dblNOut = Interpolation(_axialForces(lngPosx - distanceToStart), _axialForces(lngPosx + distanceToEnd), dblMemberX(lngPosx + distanceToEnd) - dblMemberX(lngPosx - distanceToStart), dblPosx - dblMemberX(lngPosx - distanceToStart))
            dblMwOut = Interpolation(_momentYDerivative(lngPosx - distanceToStart), _momentYDerivative(lngPosx + distanceToEnd), dblMemberX(lngPosx + distanceToEnd) - dblMemberX(lngPosx - distanceToStart), dblPosx - dblMemberX(lngPosx - distanceToStart))
            dblExploitOut = Interpolation(dblExploit(lngPosx - distanceToStart), dblExploit(lngPosx + distanceToEnd), dblMemberX(lngPosx + distanceToEnd) - dblMemberX(lngPosx - distanceToStart), dblPosx - dblMemberX(lngPosx - distanceToStart))
            dblVyOut = Interpolation(_shearY(lngPosx - distanceToStart), _shearY(lngPosx + distanceToEnd), dblMemberX(lngPosx + distanceToEnd) - dblMemberX(lngPosx - distanceToStart), dblPosx - dblMemberX(lngPosx - distanceToStart))
            dblMzOut = Interpolation(_momentZ(lngPosx - distanceToStart), _momentZ(lngPosx + distanceToEnd), dblMemberX(lngPosx + distanceToEnd) - dblMemberX(lngPosx - distanceToStart), dblPosx - dblMemberX(lngPosx - distanceToStart))
            dblVzOut = Interpolation(_shearZ(lngPosx - distanceToStart), _shearZ(lngPosx + distanceToEnd), dblMemberX(lngPosx + distanceToEnd) - dblMemberX(lngPosx - distanceToStart), dblPosx - dblMemberX(lngPosx - distanceToStart))
            dblScaleOut = Interpolation(dblScale(lngPosx - distanceToStart), dblScale(lngPosx + distanceToEnd), dblMemberX(lngPosx + distanceToEnd) - dblMemberX(lngPosx - distanceToStart), dblPosx - dblMemberX(lngPosx - distanceToStart))
            dblTxOut = Interpolation(_torsionMoment(lngPosx - distanceToStart), _torsionMoment(lngPosx + distanceToEnd), dblMemberX(lngPosx + distanceToEnd) - dblMemberX(lngPosx - distanceToStart), dblPosx - dblMemberX(lngPosx - distanceToStart))
        End If
        ' The rows are a title, column headings, then force name and value pairs in columns 1 to
        ' 4, with the localized result labels and values in columns 5 and 6.
        With tsvO
            .Clear()
            .Add(New TSVOutput(My.Resources.ResourceManager.GetString("DataResults_" & _AxisModel.language), "", "", "", "", ""))
            .Add(New TSVOutput(My.Resources.ResourceManager.GetString("Forces_" & _AxisModel.language), "", "", "", My.Resources.ResourceManager.GetString("Results_" & _AxisModel.language), ""))
            .Add(New TSVOutput("My", Math.Round(dblMyOut, 4).ToString(), "Nx", Math.Round(dblNOut, 4).ToString(), My.Resources.ResourceManager.GetString("Exploit_" & _AxisModel.language), Math.Round(dblExploitOut, 4).ToString()))
            .Add(New TSVOutput("MyD", Math.Round(dblMwOut, 4).ToString(), "Vy", Math.Round(dblVyOut, 4).ToString(), My.Resources.ResourceManager.GetString("MaximumExploit_" & _AxisModel.language), Math.Round(dblMaximumExploit, 4).ToString()))
            .Add(New TSVOutput("Mz", Math.Round(dblMzOut, 4).ToString(), "Vz", Math.Round(dblVzOut, 4).ToString(), My.Resources.ResourceManager.GetString("MaxExploit_" & _AxisModel.language), ""))
            .Add(New TSVOutput("Tx", Math.Round(dblTxOut, 4).ToString(), "", "", My.Resources.ResourceManager.GetString("PosOnBeam_" & _AxisModel.language), CType(Math.Round(dblPosx, 4), String)))
            With _TSV.dgvTSV
                ' Setting DataSource to Nothing before binding the new list makes the grid rebuild
                ' its rows from the new TSVOutput items.
                .DataSource = Nothing
                .DataSource = tsvO
                .RowHeadersVisible = False
                .ColumnHeadersVisible = False
                .AutoResizeRows()
                .AutoResizeColumns()
                Dim width As Integer = .Columns.Item(0).GetPreferredWidth(DataGridViewAutoSizeColumnMode.AllCells, True)
                .Refresh()
            End With
        End With
    End Sub

    ''' <summary>
    ''' The pixel x of the marker last drawn by DrawHandler.
    ''' </summary>
    Public intCurrentPos As Integer
    ''' <summary>
    ''' Renders the exploitation chart to a bitmap, converts the member position to a pixel x on
    ''' ChartArea1's x axis and draws the vertical marker there. It then writes the rounded position
    ''' into tbxPosX and swaps the bitmap into picHandler.
    ''' </summary>
    Public Sub DrawHandler(position As Double)
        ' Holds the Double from ValueToPixelPosition; late-bound conversion rounds it to Integer
        ' when it is passed to DrawExploitHandler and stored in intCurrentPos.
        Dim intXPixel As Object
        Dim bmp As Bitmap = New Bitmap(_TSV.chrExploit.Width, _TSV.chrExploit.Height, System.Drawing.Imaging.
            PixelFormat.Format32bppArgb)
        Dim bmpRectangle As Rectangle = New Rectangle(0, 0, _TSV.chrExploit.Width, _TSV.chrExploit.Height)
        If _TSV.InvokeRequired Then
            _TSV.Invoke(Sub() _TSV.chrExploit.DrawToBitmap(bmp, bmpRectangle))
        Else
            _TSV.chrExploit.DrawToBitmap(bmp, bmpRectangle)
        End If
        Using gBitmap As Graphics = Graphics.FromImage(bmp)
            intXPixel = _TSV.chrExploit.ChartAreas("ChartArea1").AxisX.ValueToPixelPosition(position)

            DrawExploitHandler(intXPixel, gBitmap)

            If _TSV.InvokeRequired Then
                _TSV.Invoke(Sub() _TSV.tbxPosX.Text = Math.Round(position, 3))
                _TSV.Invoke(Sub() _TSV.tbxPosX.Refresh())
            Else
                _TSV.tbxPosX.Text = Math.Round(position, 3)
                _TSV.tbxPosX.Refresh()
            End If
        End Using
        ' The old image is taken before the new bitmap is assigned and disposed only afterwards,
        ' so the picture box never shows a disposed image.
        Dim imgOldHandler As Image = _TSV.picHandler.Image
        If _TSV.InvokeRequired Then
            _TSV.Invoke(Sub() _TSV.picHandler.Image = bmp)
        Else
            _TSV.picHandler.Image = bmp
        End If
        If imgOldHandler IsNot Nothing Then imgOldHandler.Dispose()

        intCurrentPos = intXPixel
        If _TSV.InvokeRequired Then
            _TSV.Invoke(Sub() _TSV.picHandler.Refresh())
        Else
            _TSV.picHandler.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Linear interpolation: y0 plus the slope (y1 - y0) / dx times the offset x from the left
    ''' sample. When two samples share a position, dx is 0 and Double division gives infinity or NaN
    ''' rather than throwing.
    ''' </summary>
    Private Function Interpolation(y0 As Double, y1 As Double, dx As Double, x As Double) As Double
        Return (y1 - y0) / dx * x + y0
    End Function

    ''' <summary>
    ''' Draws a 2-pixel aquamarine vertical line at the given pixel x. It runs from 5% of the
    ''' chart's height down to 58% of the form's height, so its length follows the form size.
    ''' </summary>
    Private Sub DrawExploitHandler(intXpos As Integer, ghandler As Graphics)
        Dim ptTop As Point = New Point(intXpos, CInt(_TSV.chrExploit.Height * 0.05))
        Dim ptBottom As Point = New Point(intXpos, CInt(_TSV.Height * 0.58))
        Using penHandler As Pen = New Pen(Color.Aquamarine)
            penHandler.Width = 2
            ghandler.DrawLine(penHandler, ptTop, ptBottom)
        End Using
    End Sub

    ''' <summary>
    ''' The seven force arrays and dblMemberX are resized together by LoadForces and have one entry
    ''' per section sample of the current member.
    ''' </summary>
    Public _axialForces() As Double
    Public _momentY() As Double
    Public _momentZ() As Double
    Public _momentYDerivative() As Double
    Public _torsionMoment() As Double
    Public _shearZ() As Double
    Public _shearY() As Double
    ''' <summary>
    ''' Starts as a one-element array holding 0 until LoadForces resizes it.
    ''' </summary>
    Public dblMemberX() As Double = New Double(0) {}

    ''' <summary>
    ''' An analysis type other than -1 enables LoadElement. A load ID of 0 makes LoadForces report a
    ''' missing load case. A load type of 0 reads load-case results, and any other value reads
    ''' load-combination results.
    ''' </summary>
    Public Sub SetLoadCase(anaylsisType As Long, loadID As Long, loadType As Long)
        Me._analysisType = anaylsisType
        Me._loadID = loadID
        Me._loadType = loadType
    End Sub

    ''' <summary>
    ''' Compared with the maximum exploitation to choose the chart colour and the Limit line; it
    ''' stays 0 until SetThreshold is called, so any positive maximum counts as exceeding it.
    ''' </summary>
    Private dblThreshold As Double
    Public Sub SetThreshold(i As Double)
        dblThreshold = i
    End Sub

    Private dblMaximumExploit As Double
    ''' <summary>
    ''' Works in two passes over the member's lines. The first counts the result sections so all
    ''' eight arrays can be sized, and the second reads the line forces of each section into them
    ''' and, when booChart is set, into the seven chart series. lngPositionsInMember returns the
    ''' number of samples.
    ''' </summary>
    Private Sub LoadForces(lngMemberID As Long, ByRef lngPositionsInMember As Long, ByRef arrForces() As Series, booChart As Boolean)
        Dim lngResult As Long
        Dim tblLineForces As AxisVM.RLineForceValues
        Dim pointX As Double
        Dim strCombination As String = ""
        Dim memberLength As Double = 0
        Dim dblPosInMember As Double = 0
        Dim intSectionCount As Integer
        Dim arrLines As Array
        Dim intSection As Integer

        ' A zero load ID only adds an error node to the load tree; the arrays and the count stay
        ' unchanged.
        If _loadID = 0 Then
            _TSV.trvLoad.Nodes.Add(My.Resources.ResourceManager.GetString("ErrorLoadCaseNotFound_" & _AxisModel.language))
        Else
            tblLineForces = New AxisVM.RLineForceValues
            memberLength = 0

            ' GetLines fills this array with the line numbers that make up the member, and both
            ' passes then walk it in the same order.
            arrLines = Array.CreateInstance(GetType(Integer), 1)
            _AxisModel.members.Item(lngMemberID).GetLines(arrLines)


            For Each lineNum As Integer In arrLines
                intSectionCount = _AxisModel.lines.get_SectionCount(lineNum, _analysisType)
                For intSection = 1 To intSectionCount
                    ' The count grows by each line's section count for the current analysis type,
                    ' starting from the caller's value.
                    lngPositionsInMember = lngPositionsInMember + 1
                Next
            Next
            ReDim _axialForces(lngPositionsInMember - 1)
            ReDim _momentY(lngPositionsInMember - 1)
            ReDim _momentZ(lngPositionsInMember - 1)
            ReDim _momentYDerivative(lngPositionsInMember - 1)
            ReDim _torsionMoment(lngPositionsInMember - 1)
            ReDim _shearZ(lngPositionsInMember - 1)
            ReDim _shearY(lngPositionsInMember - 1)
            ReDim dblMemberX(lngPositionsInMember - 1)
            ' Reset so the counter serves as the write index in the second pass; when that pass
            ' ends it again equals the sample count.
            lngPositionsInMember = 0

            For Each lineNum As Integer In arrLines
                intSectionCount = _AxisModel.lines.get_SectionCount(lineNum, _analysisType)
                For intSection = 1 To intSectionCount
                    ' The analysis type and load case or combination are set on the model before
                    ' every read, and the matching LineForceBy call returns the forces and the
                    ' section's offset pointX within its line.
                    If _loadType = 0 Then
                        _AxisModel.SetAnalysisTypeAndLoadCaseID(_analysisType, _loadID)
                        lngResult = _AxisModel.LineForceByLoadCaseId(lineNum, intSection, tblLineForces, pointX, strCombination)
                    Else
                        _AxisModel.SetAnalysisTypeAndLoadCombinationID(_analysisType, _loadID)
                        lngResult = _AxisModel.LineForceByLoadCombinationId(lineNum, intSection, tblLineForces, pointX, strCombination)
                    End If
                    ' Positions are cumulative along the member. Example: lines of length 3 and 2,
                    ' with sections at 0, 1.5 and 3 and at 0, 1 and 2, give x = 0, 1.5, 3, 3, 4,
                    ' 5, so a shared joint appears twice.
                    dblPosInMember = memberLength + pointX
                    _momentY(lngPositionsInMember) = tblLineForces.lfvMy
                    _momentYDerivative(lngPositionsInMember) = tblLineForces.lfvMyD
                    _momentZ(lngPositionsInMember) = tblLineForces.lfvMz
                    _axialForces(lngPositionsInMember) = tblLineForces.lfvNx
                    _torsionMoment(lngPositionsInMember) = tblLineForces.lfvTx
                    _shearY(lngPositionsInMember) = tblLineForces.lfvVy
                    _shearZ(lngPositionsInMember) = tblLineForces.lfvVz
                    dblMemberX(lngPositionsInMember) = Math.Round(dblPosInMember, 2)
                    If booChart Then
                        arrForces(0).Points.AddXY(Math.Round(dblPosInMember, 2), tblLineForces.lfvMy)
                        arrForces(1).Points.AddXY(Math.Round(dblPosInMember, 2), tblLineForces.lfvMyD)
                        arrForces(2).Points.AddXY(Math.Round(dblPosInMember, 2), tblLineForces.lfvMz)
                        arrForces(3).Points.AddXY(Math.Round(dblPosInMember, 2), tblLineForces.lfvNx)
                        arrForces(4).Points.AddXY(Math.Round(dblPosInMember, 2), tblLineForces.lfvTx)
                        arrForces(5).Points.AddXY(Math.Round(dblPosInMember, 2), tblLineForces.lfvVy)
                        arrForces(6).Points.AddXY(Math.Round(dblPosInMember, 2), tblLineForces.lfvVz)
                    End If
                    lngPositionsInMember = lngPositionsInMember + 1
                Next
                ' The offset grows only after all sections of a line are read, so the next line's
                ' positions start where this one ends.
                memberLength = memberLength + _AxisModel.lines.Item(lineNum).Length
            Next
        End If
    End Sub

    ''' <summary>
    ''' Creates a fresh worker with its handlers for each run, starts it with the task name, then
    ''' shows the loading dialog modally. ShowDialog blocks until bw_RunWorkerCompleted closes it,
    ''' and a Cancel or Abort result asks the worker to stop.
    ''' </summary>
    Private Sub StartLoading(f As String)
        inLoadingProgress = True
        bw = New BackgroundWorker
        bw.WorkerSupportsCancellation = True
        bw.WorkerReportsProgress = True
        AddHandler bw.DoWork, AddressOf bw_DoWork
        AddHandler bw.ProgressChanged, AddressOf bw_ProgressChanged
        AddHandler bw.RunWorkerCompleted, AddressOf bw_RunWorkerCompleted

        If Not (bw.IsBusy) Then
            bw.RunWorkerAsync(f)
        End If

        ' The dialog is created after the worker starts, and LoadBeamsProcess reports progress
        ' only once _loading exists.
        _loading = New loading("_" & _AxisModel.language)
        Dim dr = _loading.ShowDialog()
        If dr = DialogResult.Cancel Or dr = DialogResult.Abort Then
            bw.CancelAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. It checks for cancellation before and after the work, and
    ''' "LoadBeams" is the only task name it handles.
    ''' </summary>
    Private Sub bw_DoWork(sender As Object, e As DoWorkEventArgs)
        Dim worker As BackgroundWorker
        worker = CType(sender, BackgroundWorker)
        If bw.CancellationPending Then
            e.Cancel = True
        Else
            If e.Argument = "LoadBeams" Then
                LoadBeamsProcess(e)
            End If
            If bw.CancellationPending Then
                e.Cancel = True
            End If

        End If


    End Sub
    ''' <summary>
    ''' Runs on the thread that started the worker. It reports a cancellation or error, clears
    ''' inLoadingProgress so RefreshForm works again, and closes and disposes the dialog and the
    ''' worker.
    ''' </summary>
    Private Sub bw_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs)
        If e.Cancelled Then
            MsgBox("Canceled!")
        ElseIf e.Error IsNot Nothing Then
            MsgBox("Error: " & e.Error.Message)
        End If
        inLoadingProgress = False
        _loading.Close()
        _loading.Dispose()
        bw.Dispose()
    End Sub
    ''' <summary>
    ''' Moves the dialog's progress bar to the percentage and shows the "current/total" text sent by
    ''' LoadBeamsProcess.
    ''' </summary>
    Private Sub bw_ProgressChanged(sender As Object, e As ProgressChangedEventArgs)
        _loading.SetValue(e.ProgressPercentage)
        _loading.SetText(e.UserState)
    End Sub
    ''' <summary>
    ''' Walks members 1 to Count and applies the filter settings. For each accepted member it
    ''' appends the display text, the UID and a Nothing cross-section placeholder, so the three
    ''' lists stay aligned.
    ''' </summary>
    Public Sub LoadBeamsProcess(ByRef e As DoWorkEventArgs)
        Dim lngMemberCount As Long = _AxisModel.members.Count()
        Dim ok As Boolean
        Dim lngMaterialID As Long
        Dim lngStartCrossSectionID As Long
        Dim lngEndCrossSectionID As Long
        Dim eElementType As ELineType
        Dim eNonLinearity As ELineNonLinearity
        Dim dblTrussEACR As Double
        Dim arLines As Array
        Dim boolReported As Boolean
        Dim avmMember As AxisVM.AxisVMMember
        arLines = Array.CreateInstance(GetType(Integer), 0)
        Dim strInfo As String
        strInfo = ""
        For lngI = 1 To lngMemberCount
            boolReported = False
            If bw.CancellationPending Then
                e.Cancel = True
                Exit For
            End If
            If _loading IsNot Nothing Then
                ' Example: member 3 of 12 reports CInt(3/12*100) = 25 percent with the text
                ' "3/12".
                bw.ReportProgress(CInt(lngI / lngMemberCount * 100), lngI & "/" & lngMemberCount)
            End If

            ok = False
            _AxisModel.MembersHaltOnUnloaded(lngI)
            avmMember = _AxisModel(lngI)
            eElementType = avmMember.MemberType
            ' The detailed filters apply when selectAll is off and either onlySelection is off or
            ' the member is selected; otherwise only the member data is read and the steel check
            ' is made.
            If Not (_filter.sFilter.onlySelection And Not (_AxisModel.members.get_Selected(lngI) = ELongBoolean.lbTrue)) And Not _filter.sFilter.selectAll Then
                ok = True
                ' Type switches: a beam, rib or truss is dropped when its type is switched off in
                ' the filter.
                If eElementType = ELineType.ltBeam And Not _filter.sFilter.Beams Then
                    ok = False
                ElseIf eElementType = ELineType.ltRib And Not _filter.sFilter.Ribs Then
                    ok = False
                ElseIf eElementType = ELineType.ltTruss And Not _filter.sFilter.Truss Then
                    ok = False
                End If
                If ok Then
                    If eElementType = ELineType.ltBeam Then
                        avmMember.GetBeamData(lngMaterialID, lngStartCrossSectionID, lngEndCrossSectionID, Nothing, Nothing)
                    ElseIf eElementType = ELineType.ltRib Then
                        avmMember.GetRibData(lngMaterialID, lngStartCrossSectionID, lngEndCrossSectionID, Nothing, Nothing)
                    ElseIf eElementType = ELineType.ltTruss Then
                        avmMember.GetTrussData(lngMaterialID, lngStartCrossSectionID, eNonLinearity, dblTrussEACR)
                        lngEndCrossSectionID = lngStartCrossSectionID
                    Else
                        ok = False
                    End If
                    ' A non-steel material rejects the member and sets boolReported, which later
                    ' also blocks selectAll; material ID 0 skips this check.
                    If lngMaterialID > 0 Then
                        If _AxisModel.materials.Item(lngMaterialID).MaterialType <> EMaterialType.mtSteel Then
                            ok = False
                            boolReported = True
                        End If
                    End If
                    ' Only members with equal start and end sections go through the material,
                    ' section, storey and orientation filters; a varying-section member that
                    ' passed the earlier checks keeps ok = True here.
                    If lngEndCrossSectionID = lngStartCrossSectionID And ok Then
                        ok = False
                        ' For each of the material, cross-section and storey lists, an empty list
                        ' accepts every member and a non-empty one requires a match.
                        If _filter.sFilter.lstMaterial.Count = 0 Then
                            ok = True
                        End If
                        For Each mat In _filter.sFilter.lstMaterial
                            If mat = lngMaterialID Then
                                ok = True
                                Exit For
                            End If
                        Next
                        If ok Then
                            ok = False
                            If _filter.sFilter.lstCrossSection.Count = 0 Then
                                ok = True
                            End If
                            For Each cs In _filter.sFilter.lstCrossSection
                                If cs = lngStartCrossSectionID Then
                                    ok = True
                                    Exit For
                                End If
                            Next
                            If ok Then
                                ok = False
                                If _filter.sFilter.lstStorey.Count = 0 Then
                                    ok = True
                                End If
                                For Each st In _filter.sFilter.lstStorey
                                    If st = avmMember.StoreyId Then
                                        ok = True
                                        Exit For
                                    End If
                                Next
                            End If
                        End If
                        If ok Then
                            ' The orientation filter applies only when at least one of horizontal,
                            ' vertical and inclined is off; the member then passes if any enabled
                            ' orientation matches its beam, column or other flag.
                            If Not (_filter.sFilter.horizontal And _filter.sFilter.vertical And _filter.sFilter.inclined) Then
                                ok = False
                                If avmMember.IsBeam = ELongBoolean.lbTrue And _filter.sFilter.horizontal Then
                                    ok = True
                                End If
                                If avmMember.IsColumn = ELongBoolean.lbTrue And _filter.sFilter.vertical Then
                                    ok = True
                                End If
                                If avmMember.IsOtherType = ELongBoolean.lbTrue And _filter.sFilter.inclined Then
                                    ok = True
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                If eElementType = ELineType.ltBeam Then
                    avmMember.GetBeamData(lngMaterialID, lngStartCrossSectionID, lngEndCrossSectionID, Nothing, Nothing)
                ElseIf eElementType = ELineType.ltRib Then
                    avmMember.GetRibData(lngMaterialID, lngStartCrossSectionID, lngEndCrossSectionID, Nothing, Nothing)
                ElseIf eElementType = ELineType.ltTruss Then
                    avmMember.GetTrussData(lngMaterialID, lngStartCrossSectionID, eNonLinearity, dblTrussEACR)
                    lngEndCrossSectionID = lngStartCrossSectionID
                Else
                    ok = False
                End If
                ' Here the material lookup has no ID > 0 guard, unlike the filtered branch.
                If _AxisModel.materials.Item(lngMaterialID).MaterialType <> EMaterialType.mtSteel Then
                    ok = False
                    boolReported = True
                End If
            End If

            ' With onlySelection, an accepted member must also be selected in the model, and
            ' SelectMember is called for each one that is kept.
            If _filter.sFilter.onlySelection And ok Then
                ok = False
                If _AxisModel.MemberIsSelected(lngI) Then
                    ok = True
                    _AxisModel.SelectMember(lngI)
                End If
            End If
            If _filter.sFilter.selectAll And Not boolReported Then 'csak siker ha nem volt felhívás az előző szűrésnél
                ' selectAll accepts the member whatever the earlier checks found, unless the steel
                ' check set boolReported.
                ok = True
            End If

            If ok And Not boolReported Then
                If eElementType = ELineType.ltBeam Then
                    strInfo = My.Resources.ResourceManager.GetString("Beams_" & _AxisModel.language)
                ElseIf eElementType = ELineType.ltRib Then
                    strInfo = My.Resources.ResourceManager.GetString("Ribs_" & _AxisModel.language)
                ElseIf eElementType = ELineType.ltTruss Then
                    strInfo = My.Resources.ResourceManager.GetString("Truss_" & _AxisModel.language)
                End If
                ' The entry text is the member name, its localized type and its UID; the UID list
                ' gets the same member and the cross-section list gets a placeholder for
                ' LoadElement to fill.
                _tsElements.Add(avmMember.Name.ToString & " - " & strInfo & "  (UID: " & avmMember.UID.ToString & ")")
                _tsElementsMemberUIDs.Add(avmMember.UID)
                lstCrossSection.Add(Nothing)
            End If
        Next

    End Sub
End Class
