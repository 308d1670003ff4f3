' Dialog that lets the user pick which line elements a filter keeps: steel materials,
' cross-sections, storeys, element kinds, orientations, an elastic threshold, or only the current
' selection. The constructor takes the model's storey, material and cross-section collections and
' localizes the captions, and LoadFilter must run after it. LoadFilter fills three tree views,
' storing each item's 1-based model index in the node's ToolTipText, and restores checks from a
' passed-in filter. It then starts a background worker that turns each cross-section's polygons
' into picture-box points for the hover preview. On closing, every control state is written back
' into sFilter for the caller to read.
Imports System.ComponentModel

Public Class Filter
    Public Structure SctFilter
        Public lstMaterial As List(Of Long)
        Public lstStorey As List(Of Long)
        Public lstCrossSection As List(Of Long)
        Public Beams As Boolean
        Public Ribs As Boolean
        Public Truss As Boolean
        Public vertical As Boolean
        Public horizontal As Boolean
        Public inclined As Boolean
        Public onlySelection As Boolean

        Public selectItem As Boolean
        Public elastic As Double
        Public elasticCB As Boolean
        Public selectAll As Boolean
    End Structure
    Public lngStoreyIndexList() As Long
    Public _AxisModel As AxisModel
    Public AxisStoreys As AxisVM.AxisVMStoreys
    Public AxisMaterials As AxisVM.AxisVMMaterials
    Public AxisMaterial As AxisVM.AxisVMMaterial
    Public AxisCrossSections As AxisVM.AxisVMCrossSections
    Public AxisCrossSection As AxisVM.AxisVMCrossSection
    ''' <summary>
    ''' Suffix appended to every resource key, both for the captions in the constructor and for the
    ''' loading text in the preview. The constructor replaces this default with its argument.
    ''' </summary>
    Public ResourceEnding As String = "_EN" ' kapcsolok megnyitáskor

    ''' <summary>
    ''' Working copy of the filter. LoadFilter assigns it, the elastic text box and check box update
    ''' it while the dialog is open, and FormClosing rewrites every field. Its lists are the same
    ''' List objects the caller passed in, so clearing and refilling them on close also changes the
    ''' caller's lists.
    ''' </summary>
    Public sFilter As TSV.SctFilter

    ''' <summary>
    ''' Needs a constructor call with a non-null model, because the loops read AxisStoreys,
    ''' AxisMaterials and AxisCrossSections. The filter's three lists must also be non-null, because
    ''' they are enumerated below. A storey gets a node only when GetItem returns a positive value,
    ''' so node positions may not match storey indices. The ToolTipText therefore carries the index.
    ''' </summary>
    Public Sub LoadFilter(ByVal filter As TSV.SctFilter)
        sFilter = filter

        Dim lngStoreyIndex As Long
        Dim strStoreyName As String = ""
        Dim sngStoreyZ As Double
        Dim sngStoreyHeight As Double
        Dim lRet As Long
        Dim i2 As Long
        For i2 = 1 To AxisStoreys.Count
            lRet = AxisStoreys.GetItem(i2, strStoreyName, lngStoreyIndex, sngStoreyZ, sngStoreyHeight)
            If lRet > 0 Then
                ' Label is "index: name, at: z" with z rounded to 4 decimals, e.g. z = 3.14159
                ' shows as "3: name, at: 3.1416".
                trvStoreys.Nodes.Add(i2 & ": " & strStoreyName & ", at: " & Math.Round(sngStoreyZ, 4).ToString)
                trvStoreys.Nodes(trvStoreys.Nodes.Count - 1).ToolTipText = i2
            End If
        Next


        Dim i As Long

        For i = 1 To AxisMaterials.Count
            AxisMaterial = AxisMaterials.Item(i)
            ' Only steel materials get a node, so a material's node position can differ from its
            ' model index. Restoring and saving go through ToolTipText.
            If AxisMaterial.MaterialType = AxisVM.EMaterialType.mtSteel Then
                trvMaterial.Nodes.Add(AxisMaterial.Name.ToString & "(" & AxisMaterial.MaterialDesignName & ")")
                trvMaterial.Nodes(trvMaterial.Nodes.Count - 1).ToolTipText = i

            End If
        Next

        ' Every cross-section gets a node, in model order. Node position k therefore matches model
        ' index k+1, lstCrossSections(k) and lstPolygonList(k). The preview and LoadSection rely
        ' on this match.
        ReDim lstCrossSections(AxisCrossSections.Count - 1)
        For i = 1 To AxisCrossSections.Count
            AxisCrossSection = AxisCrossSections.Item(i)
            lstCrossSections(i - 1) = AxisCrossSection
            lstPolygonList.Add(AxisCrossSection.ShapePolygonList)

            trvCrossSection.Nodes.Add(AxisCrossSection.Name)
            trvCrossSection.Nodes(trvCrossSection.Nodes.Count - 1).ToolTipText = i

        Next


        cbxBeams.Checked = sFilter.Beams
        cbxHorizontal.Checked = sFilter.horizontal
        cbxInclined.Checked = sFilter.inclined
        cbxRib.Checked = sFilter.Ribs
        cbxSelection.Checked = sFilter.onlySelection
        cbxTruss.Checked = sFilter.Truss
        cbxVertical.Checked = sFilter.vertical

        If IsNumeric(sFilter.elastic) Then
            tbxThresholdElastic.Text = sFilter.elastic
        End If
        cbxElastic.Checked = sFilter.elasticCB
        ' Cross-sections are restored by position (index minus one), which works because every
        ' cross-section has a node. An index outside the node range throws, and the empty Catch
        ' ignores it.
        For Each i3 As Long In sFilter.lstCrossSection
            Try
                trvCrossSection.Nodes(CInt(i3 - 1)).Checked = True
            Catch ex As Exception

            End Try


        Next

        ' Materials and storeys are matched by ToolTipText instead, because their trees can skip
        ' model items. An index with no matching node simply checks nothing.
        For Each i3 As Long In sFilter.lstMaterial
            Try
                For Each matNode As TreeNode In trvMaterial.Nodes
                    If matNode.ToolTipText = i3.ToString Then matNode.Checked = True
                Next
            Catch ex As Exception

            End Try


        Next
        For Each i2 In sFilter.lstStorey
        Try

                    For Each storeyNode As TreeNode In trvStoreys.Nodes
                        If storeyNode.ToolTipText = i2.ToString Then storeyNode.Checked = True
                    Next
        Catch ex As Exception

        End Try


        Next


        ' The worker starts only after all cross-section nodes exist, because DoWork walks that
        ' node list. The IsBusy check avoids calling RunWorkerAsync on a worker that is still
        ' running, which BackgroundWorker rejects with an exception.
        bw.WorkerSupportsCancellation = True
        bw.WorkerReportsProgress = True
        bwfinished = False
        AddHandler bw.DoWork, AddressOf bw_DoWork
        AddHandler bw.ProgressChanged, AddressOf bw_ProgressChanged
        AddHandler bw.RunWorkerCompleted, AddressOf bw_RunWorkerCompleted

        If Not bw.IsBusy = True Then
            bw.RunWorkerAsync()
        End If

    End Sub
    ''' <summary>
    ''' With a Nothing model the constructor returns right after InitializeComponent. The model
    ''' collections then stay Nothing and the captions keep their designer text.
    ''' </summary>
    Public Sub New(ByVal AxisModel As AxisModel, ByVal _resourceEnding As String)

        ' This call is required by the designer.
        ResourceEnding = _resourceEnding
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _AxisModel = AxisModel

        If _AxisModel Is Nothing Then
            Exit Sub
        End If

        AxisStoreys = _AxisModel.storeys
        AxisCrossSections = _AxisModel.crossSections
        AxisMaterials = _AxisModel.materials
        'localization
        Dim myRes As System.Resources.ResourceManager = My.Resources.ResourceManager
        ' Each caption is fetched with its key plus the suffix, e.g. "Material" & "_EN" becomes
        ' "Material_EN". ResourceManager.GetString returns Nothing for a missing key.
        gbMaterial.Text = myRes.GetString("Material" & ResourceEnding)
        gbCrossSection.Text = myRes.GetString("Crosssection" & ResourceEnding)
        gbStoreys.Text = myRes.GetString("Storeys" & ResourceEnding)
        btnAll.Text = myRes.GetString("All" & ResourceEnding)
        btnAllCS.Text = myRes.GetString("All" & ResourceEnding)
        btnAllMat.Text = myRes.GetString("All" & ResourceEnding)
        btnNone.Text = myRes.GetString("None" & ResourceEnding)
        btnNoneCS.Text = myRes.GetString("None" & ResourceEnding)
        btnNoneMat.Text = myRes.GetString("None" & ResourceEnding)
        gbElastic.Text = myRes.GetString("ElasticBehaviour" & ResourceEnding)
        gbLineElements.Text = myRes.GetString("LineElements" & ResourceEnding)
        gbOrientation.Text = myRes.GetString("Orientation" & ResourceEnding)
        cbxBeams.Text = myRes.GetString("Beams" & ResourceEnding)
        cbxRib.Text = myRes.GetString("Ribs" & ResourceEnding)
        cbxTruss.Text = myRes.GetString("Truss" & ResourceEnding)
        cbxVertical.Text = myRes.GetString("Vertical" & ResourceEnding)
        cbxHorizontal.Text = myRes.GetString("Horizontal" & ResourceEnding)
        cbxInclined.Text = myRes.GetString("Inclined" & ResourceEnding)
        cbxElastic.Text = myRes.GetString("ActivateElastic" & ResourceEnding)
        cbxSelection.Text = myRes.GetString("OnlySelection" & ResourceEnding)
        Me.Text = myRes.GetString("Filter" & ResourceEnding)
        btnOK.Text = myRes.GetString("OK" & ResourceEnding)
        'localization
        myRes = Nothing
    End Sub

    ''' <summary>
    ''' Runs on every close, not only after OK, and always copies the control states into sFilter.
    ''' selectAll is always reset to False. The threshold changes only when the text parses, so
    ''' empty text keeps the previous value. Each list is refilled with the ToolTipText of its
    ''' checked nodes, i.e. the 1-based model indices, converted to Long.
    ''' </summary>
    Private Sub Filter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        sFilter.Beams = cbxBeams.Checked
        sFilter.Truss = cbxTruss.Checked
        sFilter.Ribs = cbxRib.Checked
        sFilter.horizontal = cbxHorizontal.Checked
        sFilter.vertical = cbxVertical.Checked
        sFilter.inclined = cbxInclined.Checked
        sFilter.onlySelection = cbxSelection.Checked
        sFilter.selectAll = False

        Dim dblElastic As Double
        If Double.TryParse(tbxThresholdElastic.Text, dblElastic) Then sFilter.elastic = dblElastic
        sFilter.elasticCB = cbxElastic.Checked
        sFilter.lstCrossSection.Clear()
        For Each CSnode As TreeNode In trvCrossSection.Nodes
            If CSnode.Checked Then
                sFilter.lstCrossSection.Add(CSnode.ToolTipText)
            End If
        Next
        sFilter.lstMaterial.Clear()
        For Each CSnode As TreeNode In trvMaterial.Nodes
            If CSnode.Checked Then
                sFilter.lstMaterial.Add(CSnode.ToolTipText)
            End If
        Next
        sFilter.lstStorey.Clear()
        For Each CSnode As TreeNode In trvStoreys.Nodes
            If CSnode.Checked Then
                sFilter.lstStorey.Add(CSnode.ToolTipText)
            End If
        Next


    End Sub

    Private Sub filter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' These All/None buttons check or uncheck every node of a single tree: storeys here, then
    ''' materials, then cross-sections.
    ''' </summary>
    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        For Each CSnode As TreeNode In trvStoreys.Nodes
            CSnode.Checked = True
        Next
    End Sub

    Private Sub btnNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNone.Click
        For Each CSnode As TreeNode In trvStoreys.Nodes
            CSnode.Checked = False
        Next
    End Sub

    Private Sub btnAllMat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllMat.Click
        For i = 0 To trvMaterial.Nodes.Count - 1
            trvMaterial.Nodes(i).Checked = True
        Next
    End Sub

    Private Sub btnNoneMat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoneMat.Click
        For i = 0 To trvMaterial.Nodes.Count - 1
            trvMaterial.Nodes(i).Checked = False
        Next

    End Sub

    Private Sub btnAllCS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllCS.Click
        For i = 0 To trvCrossSection.Nodes.Count - 1
            trvCrossSection.Nodes(i).Checked = True
        Next
    End Sub

    Private Sub btnNoneCS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoneCS.Click

        For i = 0 To trvCrossSection.Nodes.Count - 1
            trvCrossSection.Nodes(i).Checked = False
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult on a form shown with ShowDialog closes it, so FormClosing then
        ' saves the state.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Blank pixels kept on each side of the preview picture box. The circle drawing and
    ''' LoadSection's scaling both subtract twice this value from the box size.
    ''' </summary>
    Dim intPictureMargin As Integer = 5
    Dim g As Graphics
    Private _displayBitmap As Bitmap

#Region "Shape Polygon"

    Private dtNow As Date
    Private dt1 As TimeSpan
    Private dt2 As TimeSpan
    Private dt3 As TimeSpan
    Private dt4 As TimeSpan

    Dim avmPolygonList As AxisVM.AxisVMPolygon2dList
    Dim avmPolygon As AxisVM.AxisVMPolygon2d
    ''' <summary>
    ''' Both are filled by LoadFilter in cross-section node order. LoadSection reads lstPolygonList,
    ''' and the preview reads lstCrossSections by node index.
    ''' </summary>
    Dim lstCrossSections() As AxisVM.AxisVMCrossSection
    Dim lstPolygonList As New List(Of AxisVM.AxisVMPolygon2dList)
#End Region
    Private bw As New BackgroundWorker
    ''' <summary>
    ''' Set True only when the worker ends without cancellation or error.
    ''' </summary>
    Dim bwfinished As Boolean = False

    ''' <summary>
    ''' Redraws the preview on every mouse move over the cross-section tree, into a new bitmap the
    ''' size of the picture box. Moves that are not over a node leave the preview unchanged.
    ''' </summary>
    Private Sub trvCrossSection_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trvCrossSection.MouseMove
        Dim cs As TreeNode
        'Hová van rákattintva?
        '*****************************************************************
        cs = DirectCast(sender, TreeView).GetNodeAt(New Point(e.X, e.Y))
        If cs Is Nothing Then Exit Sub

        _displayBitmap = New Bitmap(pcbCrossSection.Width, pcbCrossSection.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        Dim lstArrPolygons As Point()()
        ' The cache is filled in node order, so Nothing here means the worker has not yet reached
        ' this node. For example, hovering node 5 while only 3 sections are cached shows the
        ' loading text instead of a shape.
        lstArrPolygons = Sections(cs.Index)
        If lstArrPolygons IsNot Nothing Then
            AxisCrossSection = lstCrossSections(cs.Index)
        Else
            Using g As Graphics = Graphics.FromImage(_displayBitmap)
                Using fntLoading As New Font("Arial", 12)
                    g.DrawString(My.Resources.ResourceManager.GetString("LoadingText" & ResourceEnding), fntLoading, Brushes.Black, New Point(20, 20))
                End Using
            End Using
            If pcbCrossSection.Image IsNot Nothing Then pcbCrossSection.Image.Dispose()
            pcbCrossSection.Image = _displayBitmap
            Exit Sub
        End If

        Try
            ' Frees the previous preview image before it is replaced. The Try covers the first
            ' hover, when Image is still Nothing.
            pcbCrossSection.Image.Dispose()
        Catch

        End Try

        Using g As Graphics = Graphics.FromImage(_displayBitmap)


            ' Circular shapes are drawn as ellipses that fill the box, not from the cached
            ' polygons. A hollow circle adds an inner ellipse inset by the scaled wall thickness.
            If AxisCrossSection.CrossSectionShape = AxisVM.ECrossSectionShape.cssCircle Or AxisCrossSection.CrossSectionShape = AxisVM.ECrossSectionShape.cssCircleHollow Then
                g.DrawEllipse(Pens.Black, intPictureMargin, intPictureMargin, pcbCrossSection.Width - 2 * intPictureMargin, pcbCrossSection.Height - 2 * intPictureMargin)
                If AxisCrossSection.CrossSectionShape = AxisVM.ECrossSectionShape.cssCircleHollow Then
                    Dim tArch As Double = 0
                    ' This is the wall thickness from the area. With R = Hz/2, aX = pi(R² - r²)
                    ' gives r = sqrt(R² - aX/pi) and t = R - r. For example, Hz = 100 and aX =
                    ' 2827.4 give r = 40 and t = 10, which scales to 10/100*182 = 18.2 px.
                    tArch = AxisCrossSection.Hz / 2 - Math.Sqrt(AxisCrossSection.Hz * AxisCrossSection.Hz / 4 - AxisCrossSection.aX / System.Math.PI)
                    tArch = tArch / AxisCrossSection.Hz * (pcbCrossSection.Width - 2 * intPictureMargin)

                    g.DrawEllipse(Pens.Black, CSng(intPictureMargin + tArch), CSng(intPictureMargin + tArch), CSng(pcbCrossSection.Width - 2 * intPictureMargin - 2 * tArch), CSng(pcbCrossSection.Height - 2 * intPictureMargin - 2 * tArch))


                End If
            Else
                ' Other shapes draw each cached polygon. An exception from one polygon is
                ' swallowed, so the remaining polygons still draw.
                For Each arrPoint As Point() In lstArrPolygons
                    Try
                        g.DrawPolygon(Pens.Black, arrPoint)

                    Catch ex As Exception

                    End Try
                Next
            End If
        End Using
        pcbCrossSection.Image = _displayBitmap
        lblCS.Text = AxisCrossSection.Name
    End Sub
    ''' <summary>
    ''' Get Dimensions of a Polygon
    ''' </summary>
    ''' <param name="avmPolygonList">Polygon List</param>
    ''' <param name="dblHeight">Height - refference</param>
    ''' <param name="dblWidth">Width - refference</param>
    ''' <remarks></remarks>
    Public Sub GetDimensions(ByVal avmPolygonList As AxisVM.AxisVMPolygon2dList, ByRef dblHeight As Double, ByRef dblWidth As Double)
        Dim avmPolygon As AxisVM.AxisVMPolygon2d
        Dim avmLine As AxisVM.AxisVMLine2d

        ' Finds the bounding box over both end points of every line. Coord2 gives the height and
        ' Coord1 the width. The ±1e100 starting values are replaced by the first point, e.g.
        ' points (0,0) and (200,100) give width 200 and height 100. An empty list leaves the
        ' starting values in place and yields 2e100 for both.
        Dim dblGlobalSup As Double = -1.0E+100
        Dim dblGlobalSlo As Double = 1.0E+100

        Dim dblGlobalSupHor As Double = -1.0E+100
        Dim dblGlobalSloHor As Double = 1.0E+100


        Dim lPointFrom As New AxisVM.RPoint2d
        Dim lPointTo As New AxisVM.RPoint2d

        For i As Long = 1 To avmPolygonList.Count
            avmPolygon = avmPolygonList.Item(i)
            For j As Long = 1 To avmPolygon.LineCount
                avmLine = avmPolygon.get_Line(j)
                avmLine.GetLinePoints(lPointFrom, lPointTo)
                '2. koo
                If dblGlobalSlo > lPointFrom.Coord2 Then
                    dblGlobalSlo = lPointFrom.Coord2
                End If
                If dblGlobalSup < lPointFrom.Coord2 Then
                    dblGlobalSup = lPointFrom.Coord2
                End If
                If dblGlobalSlo > lPointTo.Coord2 Then
                    dblGlobalSlo = lPointTo.Coord2
                End If
                If dblGlobalSup < lPointTo.Coord2 Then
                    dblGlobalSup = lPointTo.Coord2
                End If
                'elso koo
                If dblGlobalSloHor > lPointFrom.Coord1 Then
                    dblGlobalSloHor = lPointFrom.Coord1
                End If
                If dblGlobalSupHor < lPointFrom.Coord1 Then
                    dblGlobalSupHor = lPointFrom.Coord1
                End If
                If dblGlobalSloHor > lPointTo.Coord1 Then
                    dblGlobalSloHor = lPointTo.Coord1
                End If
                If dblGlobalSupHor < lPointTo.Coord1 Then
                    dblGlobalSupHor = lPointTo.Coord1
                End If

            Next
        Next
        dblHeight = Math.Abs(dblGlobalSup - dblGlobalSlo)
        dblWidth = Math.Abs(dblGlobalSupHor - dblGlobalSloHor)
    End Sub


    ''' <summary>
    ''' Checking "only selection" disables every other criteria group so they cannot be edited.
    ''' Their values are still written back on close.
    ''' </summary>
    Private Sub cbxSelection_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSelection.CheckedChanged
        If cbxSelection.Checked Then
            gbCrossSection.Enabled = False
            gbElastic.Enabled = False
            gbLineElements.Enabled = False
            gbMaterial.Enabled = False
            gbOrientation.Enabled = False
            gbStoreys.Enabled = False
        Else
            gbCrossSection.Enabled = True
            gbElastic.Enabled = True
            gbLineElements.Enabled = True
            gbMaterial.Enabled = True
            gbOrientation.Enabled = True
            gbStoreys.Enabled = True
        End If
    End Sub

    Private Sub tbxThresholdElastic_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxThresholdElastic.KeyPress
        ' Text such as "1.2.3" still gets through this key filter. TryParse later rejects it, and
        ' the last valid threshold stays in sFilter.
        Dim allowedChars As String = "0123456789." & ControlChars.Back
        ' Only digits, '.' and Backspace are accepted. Any other key is swallowed by setting Handled.
        If allowedChars.IndexOf(e.KeyChar) = -1 Then
            ' Invalid Character 
            e.Handled = True
        Else

        End If
    End Sub

    Private Sub tbxThresholdElastic_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxThresholdElastic.TextChanged
        Dim dblElastic As Double
        ' Keeps sFilter.elastic current while typing. Unparsable text leaves the previous value.
        If Double.TryParse(tbxThresholdElastic.Text, dblElastic) Then sFilter.elastic = dblElastic
    End Sub

    Private Sub cbxElastic_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxElastic.CheckedChanged
        sFilter.elasticCB = cbxElastic.Checked
    End Sub
    ''' <summary>
    ''' Preview cache, one entry per cross-section node, in node order. The worker thread appends to
    ''' it and the UI thread reads it, so both sides lock on the list itself.
    ''' </summary>
    Private lstArrPolygon As New List(Of Point()())
    ''' <summary>
    ''' Returns the cached point arrays for node position i, or Nothing if the worker has not
    ''' produced that entry yet.
    ''' </summary>
    Private Function Sections(ByVal i As Integer) As Point()()
        SyncLock lstArrPolygon
            If lstArrPolygon.Count > i Then
                Return lstArrPolygon.Item(i)
            End If
        End SyncLock
        Return Nothing
    End Function
    ''' <summary>
    ''' Takes a 1-based cross-section index and returns one Point array per polygon, scaled into the
    ''' picture box. Both axes are divided by the larger of width and height, which keeps the aspect
    ''' ratio. Y is flipped because screen Y grows downward.
    ''' </summary>
    Private Function LoadSection(ByVal lngNode As Long) As Point()()
        Dim pnts() As Point
        Dim pnntss()() As Point
        ' dblMinCoord2 ends as the minimum Coord2 and dblMinCoord1 as the minimum Coord1,
        ' measured over the first point of each line. These minima become the drawing origin.
        Dim dblMinCoord2 As Double = 100.0E+99
        Dim dblMinCoord1 As Double = 100.0E+99
        Dim i As Long
        i = lngNode

        avmPolygonList = lstPolygonList(i - 1)
        Dim lPointFrom As New AxisVM.RPoint2d

        Dim dblHeight, dblWidth As Double
        GetDimensions(avmPolygonList, dblHeight, dblWidth)


        For j As Long = 1 To avmPolygonList.Count
            For k As Long = 1 To avmPolygonList.Item(j).LineCount
                avmPolygonList.Item(j).get_Line(k).GetPoint(AxisVM.ELine2dPointIndex.piStart, lPointFrom)
                If dblMinCoord2 > lPointFrom.Coord2 Then
                    dblMinCoord2 = lPointFrom.Coord2
                End If
                If dblMinCoord1 > lPointFrom.Coord1 Then
                    dblMinCoord1 = lPointFrom.Coord1
                End If
            Next
        Next


        ' Each polygon contributes the start point of each of its lines, in order. DrawPolygon
        ' joins the last point back to the first.
        ReDim pnntss(avmPolygonList.Count - 1)
        For j As Long = 1 To avmPolygonList.Count
            avmPolygon = avmPolygonList.Item(j)
            ReDim pnts(avmPolygon.LineCount - 1)
            For k As Long = 1 To avmPolygon.LineCount
                avmPolygon.get_Line(k).GetPoint(AxisVM.ELine2dPointIndex.piStart, lPointFrom)
                ' Worked example with a 192×192 box (182 px drawable), width 200, height 100 and
                ' minima (0,0): the point (200,100) maps to X = 200/200*182+5 = 187 and Y =
                ' 192-(100/200*182+5) = 96.
                pnts(k - 1).X = (lPointFrom.Coord1 - dblMinCoord1) / Math.Max(dblWidth, dblHeight) * (pcbCrossSection.Width - 2 * intPictureMargin) + intPictureMargin
                pnts(k - 1).Y = pcbCrossSection.Height - ((lPointFrom.Coord2 - dblMinCoord2) / Math.Max(dblWidth, dblHeight) * (pcbCrossSection.Height - 2 * intPictureMargin) + intPictureMargin)
            Next
            pnntss(j - 1) = pnts
        Next

        Return pnntss

    End Function


    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs)
        Dim worker As BackgroundWorker = DirectCast(sender, BackgroundWorker)
        ' Check for a pending cancellation request

        If bw.CancellationPending = True Then
            ' Set the Cancel flag of the event if true.
            e.Cancel = True
        Else
            ' Passes each node's ToolTipText, its 1-based model index, to LoadSection. Appending
            ' in node order keeps cache index equal to node index, which the preview relies on.
            For Each lnode In trvCrossSection.Nodes
                Dim lSection As Point()() = LoadSection(lnode.ToolTipText)
                SyncLock lstArrPolygon
                    lstArrPolygon.Add(lSection)
                End SyncLock
            Next

        End If
    End Sub

    ''' <summary>
    ''' Cancellation and errors are reported in a message box. Only a clean finish sets bwfinished.
    ''' </summary>
    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs)
        If e.Cancelled Then
            MsgBox("Canceled!")
        ElseIf e.Error IsNot Nothing Then
            MsgBox("Error: " & e.Error.Message)
        Else
            bwfinished = True
        End If
    End Sub

    Private Sub bw_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)

    End Sub
End Class
