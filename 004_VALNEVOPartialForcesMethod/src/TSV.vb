' Drives a Windows form that lets the user pick an AxisVM load case or combination, browse the
' filtered beam elements, and see each element's cross-section, force chart, utilization chart and
' value table. The host calls the ShowDialog overload with the AxisVM application object. Load
' then wraps it in an AxisModel and a DataHandler, fills the load tree and hands saved or default
' settings to the Filter form, and most later events pass loading and drawing on to that
' DataHandler. Filter settings are written to TSVFilter.xml in the host's Plugins folder when the
' form closes. Printing renders either the current element or every element one page at a time,
' and a background worker finds each element's maximum utilization so elements under the threshold
' can be dropped.
Imports AxisVM
Imports System.ComponentModel
Imports System.Threading
Imports System.Runtime.InteropServices
Imports Welravik.Apps.VALNEVO.Info
Imports Welravik.Apps.Core

Public Class TSV

    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Long)

    Public Delegate Sub AxisVMModelSelectionProcessingChangedHandler(ByVal Index As Integer, ByVal NewStatus As ELongBoolean)

    ''' <summary>
    ''' Plain value type that carries the Filter form's state to and from XML. The three lists hold
    ''' ids read from the tooltips of checked tree nodes, so they must be created before ids are
    ''' added; the closing handler creates all three up front.
    ''' </summary>
    Public Structure SctFilter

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
        Public lstCrossSection As Generic.List(Of Long)
        Public lstMaterial As Generic.List(Of Long)
        Public lstStorey As Generic.List(Of Long)
    End Structure

    Private Const STR_PRG_ID As String = "Axis Test"

    Private _fgRunFromDLL As Boolean = False
    Private fAxApp As AxisVMApplication = Nothing

    Private ResourceEnding As String = "_EN"
    Private DemoVersion As Boolean
    Private AxisVMVersion As String
    Private Parameters As String
    Private Lizenznehmer As String
    Private Dongle As Long


    ''' <summary>
    ''' Sets both close flags of the host application to false when value is true and to true
    ''' otherwise, and does nothing while no application object is held. Any runtime error jumps to
    ''' hError, which shows the error and closes the form.
    ''' </summary>
    Private Sub SetRunFromDLL(ByVal value As Boolean)
        On Error GoTo hError
        If fAxApp Is Nothing = False Then
            If value Then
                fAxApp.AskCloseOnLastReleased = ELongBoolean.lbFalse
                fAxApp.CloseOnLastReleased = ELongBoolean.lbFalse
            Else
                fAxApp.AskCloseOnLastReleased = ELongBoolean.lbTrue
                fAxApp.CloseOnLastReleased = ELongBoolean.lbTrue
            End If

        End If
        Exit Sub
hError:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl() & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Close()
    End Sub

    ''' <summary>
    ''' Stores the run mode and the application object before the base ShowDialog runs, because the
    ''' Load handler raised inside it reads fAxApp at once. On success it returns the dialog's
    ''' result at the Return line, so hError is reached only on error; the function then ends
    ''' without a value and yields DialogResult.None.
    ''' </summary>
    Overloads Function ShowDialog(ByVal fgRunFromDLL As Boolean, ByVal iAxisVMApp As IAxisVMApplication) As DialogResult

        On Error GoTo hError

        _fgRunFromDLL = fgRunFromDLL

        fAxApp = iAxisVMApp

        Return MyBase.ShowDialog

hError:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl() & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Close()
    End Function

    Dim booMouseHandler As Boolean                                                                          'Maus-Botton gedrückt und Maus von der Handler-Box rühren lassen
    Dim booMouseOverHandler As Boolean                                                                      'Maus befindet sich über dem Handler
    Dim intHandlerDeviation As Integer = 10                                                                 'Pixel Bereich in welchem der Cursor übereinstimmen muss, um die Handler-Box zu verschieben

    ''' <summary>
    ''' Filter dialog created in TSV_Load and kept for the life of this form; its checkboxes and
    ''' tree views are read again when the form closes.
    ''' </summary>
    Dim _filter As Filter

    Public dblCriticalThreshold As Double = 1 'THRESHOLD when exporting

    ''' <summary>
    ''' Holds the Yes or No answer from the critical prompt; Cancel returns before it is stored.
    ''' </summary>
    Dim CriticalMode As DialogResult
    Dim result As DialogResult
    Dim loadingcritical As loading

    ''' <summary>
    ''' Both are created in TSV_Load, the model first because the DataHandler is built on it and on
    ''' this form.
    ''' </summary>
    Private _AxisModel As AxisModel
    Private _DataHandler As DataHandler

    ''' <summary>
    ''' Selects the branch taken by the PrintPage handler: true walks through every element, false
    ''' prints only the element on screen.
    ''' </summary>
    Private booPrintAll As Boolean
    ''' <summary>
    ''' One-based page number drawn in each page header; it is reset at the start of each print job
    ''' and raised once per header.
    ''' </summary>
    Private currentPrintPageCounter As Integer

    Private fntText As Drawing.Font
    Private intLeftMargin As Integer
    Private intTopMargin As Integer
    Private graphicsPrinting As Printing.PrintPageEventArgs
    ''' <summary>
    ''' Index of the next element to load in print-all mode; BeginPrint resets it, so the preview
    ''' and a later print from the preview both start from the first element.
    ''' </summary>
    Private currentPrintPage As Integer
    Private booNotHVHShape As Boolean

    ''' <summary>
    ''' Drawing range and margin of the cross-section picture, set in TSV_Load as 90 % and 5 % of
    ''' the picture box size.
    ''' </summary>
    Private intPicHeightRange As Integer
    Private intPicWidthRange As Integer
    Private intOffsetVertical As Integer
    Private intOffsetHorizontal As Integer

    ''' <summary>
    ''' Shared with bw_ProgressChanged, which shows them as "current/total" in the loading dialog.
    ''' </summary>
    Private lngCurrCritical As Long
    Private lngTotalCritical As Long
    ''' <summary>
    ''' One maximum utilization per entry of tsElements, at the same index, filled by bw_DoWork and
    ''' read in bw_RunWorkerCompleted.
    ''' </summary>
    Private dblMaxExploit() As Double

    Private Sub TSV_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The file sits in the Plugins folder next to the AxisVM executable, the same path
        ' TSV_Load reads from.
        Dim PathPlugins As String = IO.Path.GetDirectoryName(fAxApp.FullExePath) + "\Plugins\"
        Dim SerialWriter As New IO.StreamWriter(PathPlugins + "TSVFilter.xml")
        If DemoVersion = True Then Exit Sub

        ' The three lists are created here, so the IsNot Nothing checks below always pass and each
        ' checked node adds its id.
        Dim sFilter As New SctFilter With {.lstCrossSection = New Generic.List(Of Long), .lstMaterial = New Generic.List(Of Long), .lstStorey = New Generic.List(Of Long)}
        sFilter.Beams = _filter.cbxBeams.Checked
        sFilter.Truss = _filter.cbxTruss.Checked
        sFilter.Ribs = _filter.cbxRib.Checked
        sFilter.horizontal = _filter.cbxHorizontal.Checked
        sFilter.vertical = _filter.cbxVertical.Checked
        sFilter.inclined = _filter.cbxInclined.Checked
        sFilter.onlySelection = _filter.cbxSelection.Checked
        sFilter.selectAll = False
        ' A threshold that is not numeric is saved as 1.
        If IsNumeric(_filter.tbxThresholdElastic.Text) Then
            sFilter.elastic = CDbl(_filter.tbxThresholdElastic.Text)
        Else
            sFilter.elastic = 1
        End If
        sFilter.elasticCB = _filter.cbxElastic.Checked

        Dim obj As System.Xml.Serialization.XmlSerializer

        If sFilter.lstCrossSection IsNot Nothing Then
            sFilter.lstCrossSection.Clear()
            For Each nodeCrossSection As TreeNode In _filter.trvCrossSection.Nodes
                ' Each node's ToolTipText holds the id as text; CLng turns it into the Long stored
                ' in the list.
                If nodeCrossSection.Checked Then sFilter.lstCrossSection.Add(CLng(nodeCrossSection.ToolTipText))
            Next
        End If

        If sFilter.lstMaterial IsNot Nothing Then
            sFilter.lstMaterial.Clear()
            For Each nodeMaterial As TreeNode In _filter.trvMaterial.Nodes
                If nodeMaterial.Checked Then sFilter.lstMaterial.Add(CLng(nodeMaterial.ToolTipText))
            Next
        End If

        If sFilter.lstStorey IsNot Nothing Then
            sFilter.lstStorey.Clear()
            For Each nodeStorey As TreeNode In _filter.trvStoreys.Nodes
                If nodeStorey.Checked Then sFilter.lstStorey.Add(CLng(nodeStorey.ToolTipText))
            Next
        End If

        ' The serializer is built from the runtime type of SctFilter, so every public field of the
        ' structure is written as XML.
        obj = New System.Xml.Serialization.XmlSerializer(sFilter.GetType())
        obj.Serialize(SerialWriter, sFilter)
        SerialWriter.Close()
    End Sub

    Public Sub TSV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim CheckNotValid As Boolean = False

        ' Order matters below: the model must exist before the DataHandler, and the DataHandler
        ' before the threshold is passed to it.
        Dummy.Dummyfunction()
        UIHelper.ApplyTheme(Me)
        _AxisModel = New AxisModel(fAxApp)
        _DataHandler = New DataHandler(_AxisModel, Me)
        _DataHandler.SetThreshold(CDbl(tsThreshold.Text))

        ' When this changes the combo box selection, it raises cbSprache_SelectedIndexChanged,
        ' which sets ResourceEnding and relabels the form before the rest of Load runs.
        cbSprache.SelectedItem = _AxisModel.language

        ' Polls every millisecond until the host reports the model as loaded, since the result and
        ' load case queries below depend on it.
        While fAxApp.Loaded = 0
            Thread.Sleep(1)
        End While
        picHandler.BackColor = Color.Transparent


        ' Only the first two characters of the host version string are kept and passed to the
        ' update check.
        AxisVMVersion = fAxApp.Version().Substring(0, 2)



        ' When CyvoTroInfo.ClosetoUpdate returns true the form is closed.
        If (CyvoTroInfo.ClosetoUpdate(AxisVMVersion, Lizenznehmer, Dongle, fAxApp.FullExePath, ResourceEnding)) Then Me.Close()

        'Check if Demo version
        If DemoVersion = True And CheckNotValid = True Then
            MsgBox(My.Resources.ResourceManager.GetString("ErrDongle" & ResourceEnding))
            Me.Close()
        End If


        ' For a 200 px high picture box this gives a drawing range of 180 px and an offset of 10
        ' px, leaving 10 px free at top and bottom; the width is split the same way.
        intPicHeightRange = Math.Round(picCrossSection.Height * 0.9, 0)                                             'get factor for drawing crossections on each side of the beam
        intOffsetVertical = Math.Round(picCrossSection.Height * 0.05, 0)
        intPicWidthRange = Math.Round(picCrossSection.Width * 0.9, 0)
        intOffsetHorizontal = Math.Round(picCrossSection.Width * 0.05, 0)


        '====== Load Cases & Combinations=====================================
        Dim lngLoadCombId As Long
        Dim lngLoadCaseId As Long
        Dim lngBoolean As Integer
        Dim node As TreeNode                                                                                      'node of trvLoad

        ' Parallel to the root nodes of trvLoad: entry k holds the analysis type whose results sit
        ' under root node k.
        Dim intActiveCases() As Integer = Nothing                                                                       'an array of the activated analysis types
        Dim intActiveCaseCount As Integer = 0                                                                           'a counter how many analysis types are activated

        If _AxisModel.results.get_ResultCaseCount(EAnalysisType.atLinearStatic) > 0 Then                                          'Check the number of linear
            'result cases
            node = New TreeNode(My.Resources.ResourceManager.GetString("linear" & ResourceEnding))             'add node to trvLoad
            trvLoad.Nodes.Add(node)                                                 'with the name linear (Analysis A)
            ReDim intActiveCases(0)                                                            'linear = 0
            intActiveCases(0) = EAnalysisType.atLinearStatic                                                  'write linear = 0 into intActive

        End If

        If _AxisModel.results.get_ResultCaseCount(EAnalysisType.atNonLinearStatic) > 0 Then                                               'Check if there are nonlinear results
            node = New TreeNode(My.Resources.ResourceManager.GetString("nonlinear" & ResourceEnding))            'add node to trvLoad
            trvLoad.Nodes.Add(node)                                                 'with the name nonlinear (Analysis B)
            ' ReDim Preserve grows the array to match the node count, so with no linear results
            ' the nonlinear type lands at index 0, and with both it lands at index 1.
            ReDim Preserve intActiveCases(trvLoad.Nodes.Count - 1)                                  'at the position of its node
            intActiveCases(trvLoad.Nodes.Count - 1) = EAnalysisType.atNonLinearStatic                                    'write nonlinear = 1 into intActive
        End If

        '=========Adds loadcases (A) and Loadcombinations (B) to trvLoad treeview=============================================================================
        intActiveCaseCount = 0                                                                                          'reset Counter
        If IsNothing(intActiveCases) = False Then                                                                       'if there are results - for linear and/or nonlinear
            For Each iCase As Integer In intActiveCases                                                             'check if linear / nonlinear
                ' Every root gets a load case group at child index 0; the "menu" tooltip marks the
                ' group nodes, which carry no ids.
                trvLoad.Nodes(intActiveCaseCount).Nodes.Add(New TreeNode(My.Resources.ResourceManager.GetString("loadcase" & ResourceEnding)))         'add new node to the nodecollection of "linear" /"nonlinear"
                trvLoad.Nodes(intActiveCaseCount).Nodes(0).ToolTipText = "menu"                                     'add tooltip "menu"
                Dim i As Integer = _AxisModel.results.get_ResultCaseCount(iCase)                                        'Get number of Loadcases
                ' For each result index i2 both a load case id and a load combination id are
                ' requested; an id above 0 means an entry exists, so one index can add a node to
                ' either group or to both.
                For i2 As Integer = 1 To i                                                                    'loop through all Loadcases
                    lngLoadCaseId = _AxisModel.results.get_LoadCaseId(iCase, i2, lngBoolean)                                               'get LoadCaseNumber LCNr = i2
                    If lngLoadCaseId > 0 Then                                                                                          'check if loadcase is active
                        trvLoad.Nodes(intActiveCaseCount).Nodes(0).Nodes.Add(New TreeNode(_AxisModel.loadCases.get_Name(lngLoadCaseId)))       'enter iLC into trvLoad
                        ' Leaf tooltips have the form "analysisType,kind,id", with kind 0 for a
                        ' load case and 1 for a combination; trvLoad_AfterSelect and the block
                        ' below split this string to select the load.
                        trvLoad.Nodes(intActiveCaseCount).Nodes(0).Nodes(trvLoad.Nodes(intActiveCaseCount).Nodes(0).Nodes.Count - 1).ToolTipText = iCase.ToString & "," & 0 & "," & lngLoadCaseId 'enter iCase = Analysis Type, LC / LCom = load- / loadcombinationtype (0= LC / 1 = LCom), maxID = LC / LCom
                    End If
                    lngLoadCombId = _AxisModel.results.get_LoadCombinationId(iCase, i2)                                                'get LoadCombinationid LComID = i2 for iCase
                    If lngLoadCombId > 0 Then                                                                                          'check if LoadCombination is active
                        ' The combination group is added lazily on the first combination found, so
                        ' it always ends up at child index 1 and exists only when at least one
                        ' combination does.
                        If trvLoad.Nodes(intActiveCaseCount).Nodes.Count = 1 Then
                            trvLoad.Nodes(intActiveCaseCount).Nodes.Add(New TreeNode(My.Resources.ResourceManager.GetString("loadcombination" & ResourceEnding)))         'add new node to the nodecollection of "linear" /"nonlinear"
                            trvLoad.Nodes(intActiveCaseCount).Nodes(1).ToolTipText = "menu"                                     'add tooltip "menu"
                        End If
                        trvLoad.Nodes(intActiveCaseCount).Nodes(1).Nodes.Add(New TreeNode(_AxisModel.loadCombinations.get_Name(lngLoadCombId)))   'enter iLCom into trvLoad
                        trvLoad.Nodes(intActiveCaseCount).Nodes(1).Nodes(trvLoad.Nodes(intActiveCaseCount).Nodes(1).Nodes.Count - 1).ToolTipText = iCase.ToString & "," & 1 & "," & lngLoadCombId
                    End If
                Next
                intActiveCaseCount += 1                                                                                 'add up counter (if linear - non linear)
            Next
            trvLoad.ExpandAll()
            trvLoad.ShowNodeToolTips = False
            ' Selects the first load case of the first analysis type, if there is one, and passes
            ' it to the DataHandler so a load is set before any element is shown. The tooltip
            ' parts are passed in the order type, id, kind.
            If trvLoad.Nodes.Count > 0 Then
                If trvLoad.Nodes(0).Nodes.Count > 0 Then
                    If trvLoad.Nodes(0).Nodes(0).Nodes.Count > 0 Then
                        trvLoad.SelectedNode = trvLoad.Nodes(0).Nodes(0).Nodes(0)
                        trvLoad.SelectedNode.NodeFont = New Font(trvLoad.Font, FontStyle.Bold)
                        trvLoad.Focus()
                        Dim lngAnalysisType As Long = CLng(trvLoad.SelectedNode.ToolTipText.Split(",")(0))
                        Dim lngLoadId As Long = CLng(trvLoad.SelectedNode.ToolTipText.Split(",")(2))
                        Dim lngLoadType As Long = CLng(trvLoad.SelectedNode.ToolTipText.Split(",")(1))
                        _DataHandler.SetLoadCase(lngAnalysisType, lngLoadId, lngLoadType)
                    End If
                End If
            End If
        End If

        ' Critical and print buttons start disabled; the charts get an empty placeholder series
        ' each.
        tsCritical.Enabled = False
        tsPrint.Enabled = False
        tsPrintAll.Enabled = False

        chrForces.Series.Clear()
        gbxPosOnBeam.Visible = False
        chrForces.Series.Add("empty")
        chrExploit.Series.Add("empty")
        '=========================================================================================
        '=========================End Loading=Loadcases=(Linear,Nonlinear)=to=tv==================
        '=========================================================================================
        _filter = New Filter(_AxisModel, ResourceEnding)
        ' Holds the state handed to the Filter form, either read from TSVFilter.xml or built from
        ' defaults.
        Dim sFilter As New SctFilter

        Dim PathPlugins As String = IO.Path.GetDirectoryName(fAxApp.FullExePath) + "\Plugins\"


        If My.Computer.FileSystem.FileExists(PathPlugins & "TSVFilter.xml") Then
            IO.File.Delete(PathPlugins & "TSVFilter.xml")
        End If

        If My.Computer.FileSystem.FileExists(PathPlugins & "TSVFilter.xml") Then

            ' Reads the file with an XmlSerializer of the same type that the closing handler
            ' writes.
            Dim SerialReader As New IO.StreamReader(PathPlugins & "TSVFilter.xml")

            Dim obj As New System.Xml.Serialization.XmlSerializer(sFilter.GetType())
            Dim result As SctFilter = DirectCast(obj.Deserialize(SerialReader), SctFilter)
            sFilter = result

            SerialReader.Close()

        Else
            ' Defaults: beams, trusses and ribs on, only horizontal members, and empty
            ' cross-section, material and storey lists.
            sFilter.Beams = True
            sFilter.Truss = True
            sFilter.Ribs = True
            sFilter.horizontal = True
            sFilter.vertical = False
            sFilter.inclined = False
            sFilter.lstCrossSection = New Generic.List(Of Long)
            sFilter.lstMaterial = New Generic.List(Of Long)
            sFilter.lstStorey = New Generic.List(Of Long)
            sFilter.selectAll = False

        End If

        ' Hands the state to the Filter form; no beams are loaded until the filter dialog or the
        ' All button is used.
        _filter.LoadFilter(sFilter)
    End Sub

    Private Sub tsFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsFilter.Click
        LoadFilter()
    End Sub

    ''' <summary>
    ''' Each text is looked up under its base key plus ResourceEnding, so with "_EN" the print
    ''' button reads the resource "Print_EN".
    ''' </summary>
    Private Sub ChangeLanguage()
        Dim resman = My.Resources.Resources.ResourceManager
        tsPrint.Text = resman.GetString("Print" & ResourceEnding)
        tsPrintAll.Text = resman.GetString("Printall" & ResourceEnding)
        tsCritical.Text = resman.GetString("Critical" & ResourceEnding)
        tsFilter.ToolTipText = resman.GetString("Filter" & ResourceEnding)
        tsAll.ToolTipText = resman.GetString("All" & ResourceEnding)
        tsTable.ToolTipText = resman.GetString("Table" & ResourceEnding)
        gbLoads.Text = resman.GetString("Loads" & ResourceEnding)
        gbResults.Text = resman.GetString("Results" & ResourceEnding)
        gbLoadCase.Text = resman.GetString("loadcase" & ResourceEnding) & " | " & resman.GetString("loadcombination" & ResourceEnding)
        gbCrossSection.Text = resman.GetString("Crosssection" & ResourceEnding)
        Me.Text = resman.GetString("ToolName" & ResourceEnding)
        gbxPosOnBeam.Text = resman.GetString("BeamPosition" & ResourceEnding)
        resman = Nothing
    End Sub

    ''' <summary>
    ''' Shows the Filter form modally; only on OK does the DataHandler reload the beams from the
    ''' filter and refresh this form, so Cancel leaves the current element list unchanged.
    ''' </summary>
    Private Sub LoadFilter()
        Dim oResult As DialogResult
        oResult = _filter.ShowDialog(Me)
        If oResult = DialogResult.OK Then
            _DataHandler.LoadBeams(_filter)
            _DataHandler.RefreshForm()
        End If

    End Sub

    Private Sub tsAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsAll.Click
        ' Sets selectAll on the filter's own state and reloads at once, without showing the filter
        ' dialog.
        _filter.sFilter.selectAll = True
        _DataHandler.LoadBeams(_filter)
        _DataHandler.RefreshForm()
    End Sub

    ''' <summary>
    ''' Builds the outline, elastic and plastic polygons, scales them to the picture box and draws
    ''' them onto a new 32-bit ARGB bitmap. Nothing is drawn when scaling returns false, so the old
    ''' image stays. The plastic polygon is drawn first and the elastic one last, so later shapes
    ''' cover earlier ones.
    ''' </summary>
    Public Sub DrawCrossSection(ByVal _CrossSection As CrossSection)

        Dim polygonElast As PointF() = Nothing
        Dim polygonMain As PointF() = Nothing
        Dim polygonPlast As PointF() = Nothing
        Dim polygonElastScaled As Point() = Nothing
        Dim polygonMainScaled As Point() = Nothing
        Dim polygonPlastScaled As Point() = Nothing
        Dim bitm As Bitmap

        _CrossSection.CreatePolygon(polygonMain, polygonElast, polygonPlast)
        If _CrossSection.ScalePolygon(polygonMain, polygonElast, polygonPlast, polygonMainScaled, polygonElastScaled, polygonPlastScaled, picCrossSection) = True Then
            picCrossSection.WaitOnLoad = False
            bitm = New Bitmap(picCrossSection.Width, picCrossSection.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
            Using g As Graphics = Graphics.FromImage(bitm)
                _CrossSection.DrawCrossSection(polygonPlastScaled, g)
                _CrossSection.DrawCrossSection(polygonMainScaled, g)
                _CrossSection.DrawCrossSection(polygonElastScaled, g)
            End Using
            picCrossSection.Image = bitm
        End If

    End Sub

    Private Sub tsElements_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsElements.SelectedIndexChanged
        ' An empty element list means the filter found no beams: the user is told and the combo
        ' box is cleared.
        If tsElements.Items.Count > 0 Then
            'clear image from picturebox
            Try
                picCrossSection.Image.Dispose()
                picCrossSection.Image = Nothing
                chrForces.Series.Clear()
                dgvTSV.DataSource = Nothing
            Catch

            End Try
            ' The three True flags ask the DataHandler for a full display of the selected element.
            _DataHandler.LoadElement(tsElements.SelectedIndex, True, True, True)
        Else
            MsgBox(My.Resources.ResourceManager.GetString("ErrNobeamsfound" & ResourceEnding))
            tsElements.Items.Clear()
            tsElements.Text = ""
        End If


    End Sub

    Private Sub tsThreshold_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsThreshold.LostFocus
        ' A non-numeric threshold is reset to 1 before it is passed to the DataHandler, so the
        ' handler always gets a number.
        If Not IsNumeric(tsThreshold.Text) Then
            tsThreshold.Text = 1
        End If
        _DataHandler.SetThreshold(CDbl(tsThreshold.Text))
    End Sub

    ''' <summary>
    ''' Dragging starts only if MouseMove has already marked the cursor as over the handler line.
    ''' </summary>
    Private Sub picHandler_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHandler.MouseDown
        If booMouseOverHandler = True Then
            booMouseHandler = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the picture box ends any drag, so a released button outside it cannot leave dragging
    ''' on.
    ''' </summary>
    Private Sub picHandler_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHandler.MouseLeave
        Me.Cursor = Cursors.Arrow
        booMouseHandler = False

    End Sub

    Private Sub picHandler_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHandler.MouseMove

        'Wenn Maus im Bereich+Deviation der Handler-Box vom Mouse Down Event ausgelöst wird, wird booMouseHandler auf True gesetzt. Handler-Box somit fesgelegt.
        If Math.Abs(e.Location.X - _DataHandler.intCurrentPos) < intHandlerDeviation Then
            booMouseOverHandler = True
            Me.Cursor = Cursors.VSplit
        Else
            Me.Cursor = Cursors.Arrow
            booMouseOverHandler = False
        End If

        If booMouseHandler = True Then
            Dim intTmpPos As Integer = e.Location.X
            Dim xValue As Double
            ' The hit test on the utilization chart's plotting area converts the mouse x pixel
            ' into an axis value and moves the stored handler pixel. Outside the plotting area
            ' xValue stays 0, and the check below then skips the update.
            Dim results() As DataVisualization.Charting.HitTestResult = chrExploit.HitTest(e.Location.X, e.Location.Y, False, DataVisualization.Charting.ChartElementType.PlottingArea)
            For Each res As DataVisualization.Charting.HitTestResult In results
                If res.ChartElementType = DataVisualization.Charting.ChartElementType.PlottingArea Then
                    xValue = res.ChartArea.AxisX.PixelPositionToValue(e.Location.X)
                    _DataHandler.intCurrentPos = intTmpPos
                End If
            Next

            If xValue <> 0 And xValue >= chrExploit.ChartAreas(0).AxisX.Minimum And xValue <= chrExploit.ChartAreas(0).AxisX.Maximum Then

                Dim i As Integer = 0


                ' Finds the last member point at or before xValue. With dblMemberX = {0, 2.5, 5}
                ' and xValue = 3, i stops at 2 and becomes 1 after the decrement; a value at or
                ' past the last point gives the last index, because the loop exits at Length.
                While xValue >= _DataHandler.dblMemberX(i)
                    i += 1
                    If i >= _DataHandler.dblMemberX.Length Then
                        Exit While
                    End If
                End While
                i -= 1

                ' Moves the handler drawing and shows the table row for segment i at this
                ' position; the text box shows the value rounded to two decimals.
                _DataHandler.DrawHandler(xValue)
                _DataHandler.ShowTable(i, xValue)
                tbxPosX.Text = Math.Round(xValue, 2)
            End If
        End If
    End Sub

    Private Sub picHandler_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHandler.MouseUp
        booMouseHandler = False
    End Sub


    Private Sub tbxPosX_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPosX.LostFocus
        ' Ignores text that is not numeric and edits made while a drag is running.
        If Not IsNumeric(tbxPosX.Text) Or booMouseHandler = True Then
            Exit Sub
        End If
        Dim DrawingX As Double = CDbl(tbxPosX.Text)
        ' Clamps the typed position to the axis: values at or below the minimum become 0, values
        ' at or above the maximum become the maximum.
        If DrawingX <= chrExploit.ChartAreas(0).AxisX.Minimum Then
            DrawingX = 0
        ElseIf DrawingX >= chrExploit.ChartAreas(0).AxisX.Maximum Then
            DrawingX = chrExploit.ChartAreas(0).AxisX.Maximum
        End If
        Dim i As Integer = 0
        While DrawingX > _DataHandler.dblMemberX(i)
            i += 1
            If i >= _DataHandler.dblMemberX.Length Then
                Exit While
            End If
        End While
        chrExploit.ChartAreas(0).AxisX.ValueToPixelPosition(DrawingX)

        _DataHandler.DrawHandler(DrawingX)
    End Sub
    Private Sub tbxPosX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxPosX.KeyPress
        ' Lets through backspace (code 8) and the digits 0 to 9 (codes 48 to 57) and swallows
        ' every other key, so a decimal point cannot be typed.
        If Not Asc(e.KeyChar) = 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Or Asc(e.KeyChar) = 46 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub tbxPosX_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPosX.TextChanged

    End Sub


    Private Sub tsTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTable.Click
        If tsElements.Items.Count > 0 Then
            ' Opens the DataTable window without blocking this form, built on the shared
            ' DataHandler; nothing opens while the element list is empty.
            Dim Tbl As New DataTable(_DataHandler)
            With Tbl
                .Show()
            End With
        End If
    End Sub

#Region "PRINT"


    Private Sub tsPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsPrint.Click
        ' BeginInvoke queues PrintSingle on the message loop, so it runs after this click handler
        ' has returned.
        Me.BeginInvoke(New MethodInvoker(AddressOf PrintSingle))
    End Sub

    Private Sub PrintSingle()
        booPrintAll = False
        currentPrintPageCounter = 0
        ' Both print buttons stay disabled while the dialogs are open and are enabled again on
        ' every path, OK or not.
        tsPrint.Enabled = False
        tsPrintAll.Enabled = False
        ' The dialog starts from the document's printer and copies the user's choice back on OK.
        PrintDialog.PrinterSettings = PrintDocument.PrinterSettings
        If PrintDialog.ShowDialog() = DialogResult.OK Then
            PrintDocument.PrinterSettings = PrintDialog.PrinterSettings
            Dim pSettings As New Printing.PageSettings
            ' Margins are in hundredths of an inch, so 50 gives half an inch on each side, in
            ' portrait.
            With pSettings.Margins
                .Left = 50
                .Right = 50
                .Top = 50
                .Bottom = 50
            End With
            pSettings.Landscape = False
            PrintDocument.DefaultPageSettings = pSettings

            ' The preview dialog renders the document through PrintPage; printing from the preview
            ' runs the job again and starts from BeginPrint.
            PrintPreviewDialog.Document = PrintDocument
            Dim results As DialogResult = PrintPreviewDialog.ShowDialog()
            PrintPreviewDialog.Focus()

        End If
        tsPrint.Enabled = True
        tsPrintAll.Enabled = True
    End Sub

    'Print: Start printing process
    Private Sub PrintDocument_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument.BeginPrint
        currentPrintPage = 0
        currentPrintPageCounter = 0
    End Sub

    'Print: End printing process
    Private Sub PrintDocument_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument.EndPrint

    End Sub

    'Print: specifies what to print on currently selected printing device
    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage

        ' Margins are read from the page settings set by PrintSingle or PrintAll.
        fntText = New Drawing.Font("Verdana", 14)

        intLeftMargin = PrintDocument.DefaultPageSettings.Margins.Left
        intTopMargin = PrintDocument.DefaultPageSettings.Margins.Top

        graphicsPrinting = e

        If booPrintAll = True Then                                        'Print all
            Dim intPageNumber As Integer = 0

            ' Loads the element at currentPrintPage and moves the index one past it, so each page
            ' shows the next element. With 3 elements the pages load 0, 1 and 2, and after the
            ' third, currentPrintPage equals 3 and HasMorePages becomes false.
            For index As Integer = currentPrintPage To tsElements.Items.Count - 1
                If booNotHVHShape = False Then
                    currentPrintPage = index + 1
                    _DataHandler.LoadElement(index, True, True, True)
                    Exit For
                End If
            Next
            If booNotHVHShape = False Then
                intPageNumber = DrawPageHeader(intLeftMargin, intTopMargin, e)
                intPageNumber = DrawPageContent(intLeftMargin, intTopMargin, intPageNumber, e)
            End If

            If currentPrintPage = tsElements.Items.Count Then
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If
        Else                                                               'Print single
            ' Single mode draws the current screen state once, and HasMorePages keeps its default
            ' false.
            Dim intNextTopMargin As Integer
            intNextTopMargin = DrawPageHeader(intLeftMargin, intTopMargin, e)
            intNextTopMargin = DrawPageContent(intLeftMargin, intTopMargin, intNextTopMargin, e)

        End If

    End Sub

    ''' <summary>
    ''' Converts a y position into a page number by dividing by the paper height; with a height of
    ''' 1169 a y of 1500 gives floor(1.28) + 1 = 2.
    ''' </summary>
    Private Function GetPageNumber(ByVal y As Integer) As Integer
        Return Math.Floor(y / PrintDocument.DefaultPageSettings.PaperSize.Height) + 1
    End Function

    'Print: writes the graph-page
    Private Function DrawPageContent(ByVal marginleft As Integer, ByVal margintop As Integer, ByVal currentY As Integer, ByRef e As Printing.PrintPageEventArgs) As Integer

        Dim graphics As Graphics = e.Graphics

        Const crosssectionGraphPadding As Integer = 30
        Const graphPaddingTop As Integer = 40

        Const Graph1Graph2Padding As Integer = 20
        Const luVisual1 As Integer = 20

        'Diagrams
        'Set compositing mode
        graphics.InterpolationMode =
            System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        'TSV Crosssection of the current beam element
        graphics.DrawImage(picCrossSection.Image, marginleft + crosssectionGraphPadding, currentY + graphPaddingTop)
        'TSV Graph
        Dim nchrForces As Bitmap = New Bitmap(chrForces.Width, chrForces.Height)
        chrForces.DrawToBitmap(nchrForces, chrForces.DisplayRectangle)
        graphics.DrawImage(nchrForces, marginleft + crosssectionGraphPadding + picCrossSection.Image.Width + Graph1Graph2Padding, currentY + graphPaddingTop)
        ' The next row starts below the taller of the cross-section box and the force chart, plus
        ' the top padding.
        currentY += Math.Max(picCrossSection.Height, nchrForces.Height) + graphPaddingTop
        'Utilization
        nchrForces = New Bitmap(chrExploit.Width, chrExploit.Height)
        chrExploit.DrawToBitmap(nchrForces, chrExploit.DisplayRectangle)
        graphics.DrawImage(nchrForces, marginleft + crosssectionGraphPadding, currentY + graphPaddingTop)
        currentY = currentY + chrExploit.Height + graphPaddingTop

        'Table
        nchrForces = New Bitmap(dgvTSV.Width, dgvTSV.Height)
        dgvTSV.DrawToBitmap(nchrForces, dgvTSV.DisplayRectangle)
        graphics.DrawImage(nchrForces, marginleft + crosssectionGraphPadding, currentY + graphPaddingTop)
        dgvTSV.DrawToBitmap(nchrForces, dgvTSV.DisplayRectangle)
        ' The table block is followed by twice the padding.
        currentY = currentY + dgvTSV.Height + graphPaddingTop * 2

        graphics = Nothing

        Return currentY
    End Function

    'Print: writes the head of the page
    Private Function DrawPageHeader(ByVal marginleft As Integer, ByVal margintop As Integer, ByRef e As Printing.PrintPageEventArgs) As Integer

        'settings
        Dim graphics As Graphics = e.Graphics
        Dim intCurrentYPos As Integer = 0
        Dim intLineSpace As Integer = 12
        Dim fntSmall As Font = New Font("Arial", 12, FontStyle.Regular)
        Dim fntLarge As Font = New Font("Arial", 21, FontStyle.Bold)
        Dim fntCap As Font = New Font("Arial", 14, FontStyle.Regular)

        Dim intCapDistance As Integer = 4

        Dim intInnerDistance As Integer = 5             'inner distance to paperborder and text to text

        Dim gh As Graphics = Me.CreateGraphics

        Dim intGrayVertical As Integer = 40
        Dim intAvailabelPageWidth As Integer
        Dim topLineMargin As Integer = 6
        Dim rightLineMargin As Integer = 15

        Dim text As String
        Dim linewidth As Integer = 12

        intCurrentYPos = 0

        'top info bar - AxisVM version and plugin name
        intAvailabelPageWidth = PrintDocument.DefaultPageSettings.PaperSize.Width - marginleft - margintop

        text = fAxApp.Version() & " - Welravik GmbH TSV Plugin"
        graphics.DrawString(text, fntSmall, Brushes.Black, New PointF(marginleft + intAvailabelPageWidth - gh.MeasureString(text, fntSmall).Width, margintop))
        graphics.DrawLine(New Pen(Brushes.DarkGray, linewidth), New Point(marginleft + topLineMargin, margintop + topLineMargin), New Point(marginleft + intAvailabelPageWidth - gh.MeasureString(text, fntSmall).Width - rightLineMargin, margintop + topLineMargin))

        ' The first text line starts below the top bar: with a top margin of 50 this is 50 + 8 +
        ' 12 + 4 = 74.
        intCurrentYPos += margintop + 2 * intCapDistance + linewidth + intCapDistance

        'project name and analysis
        text = _AxisModel.ProjectName
        graphics.DrawString(text, fntLarge, Brushes.Black, New PointF(marginleft + intInnerDistance, intCurrentYPos))

        intCurrentYPos += gh.MeasureString(text, fntLarge).Height + intCapDistance

        'analysis type
        text = _AxisModel.AnalysisBy
        graphics.DrawString(text, fntCap, Brushes.Black, New PointF(marginleft + intInnerDistance, intCurrentYPos))

        intCurrentYPos += gh.MeasureString(text, fntCap).Height + intCapDistance

        'comment
        text = _AxisModel.Comment
        graphics.DrawString(text, fntCap, Brushes.Black, New PointF(marginleft + intInnerDistance, intCurrentYPos))

        intCurrentYPos += gh.MeasureString(text, fntCap).Height + intCapDistance


        'model file name
        text = "Model: " & _AxisModel.FileName
        graphics.DrawString(text, fntCap, Brushes.Black, New PointF(marginleft + intInnerDistance, intCurrentYPos))


        'date and page number
        Dim todayDate As String = Date.Today.Day & "." & Date.Today.Month & "." & Date.Today.Year & vbTab & My.Resources.ResourceManager.GetString("Page" + ResourceEnding) & " " &
        (currentPrintPageCounter + 1).ToString

        ' The counter runs across all pages of one job and is reset when a job begins.
        currentPrintPageCounter += 1
        graphics.DrawString(todayDate,
            fntCap, Brushes.Black, New PointF(marginleft + intAvailabelPageWidth - gh.MeasureString(todayDate, fntCap).Width - intInnerDistance, intCurrentYPos))
        ' Advances by the height of the model file text, which shares its line with the date.
        intCurrentYPos += gh.MeasureString(text, fntCap).Height + intCapDistance * 2

        'draw bottom line
        graphics.DrawLine(New Pen(Brushes.DarkGray, linewidth), New Point(marginleft + topLineMargin, intCurrentYPos),
                                                                New Point(marginleft + intAvailabelPageWidth, intCurrentYPos))
        intCurrentYPos += linewidth + intCapDistance * 2

        graphics = Nothing
        Return intCurrentYPos

    End Function

    Private Sub tsPrintAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsPrintAll.Click
        ' Runs PrintAll through the message loop, like the single-print button.
        Me.BeginInvoke(New MethodInvoker(AddressOf PrintAll))
    End Sub

    ''' <summary>
    ''' Puts the page handler into print-all mode, resets both page counters and, after the preview
    ''' closes, reloads the element selected in the combo box, which was replaced by the
    ''' page-by-page loading. Print-all mode is switched off and the buttons enabled again whether
    ''' or not OK was chosen.
    ''' </summary>
    Private Sub PrintAll()
        booPrintAll = True
        tsPrint.Enabled = False
        tsPrintAll.Enabled = False

        currentPrintPage = 0
        currentPrintPageCounter = 0

        PrintDialog.PrinterSettings = PrintDocument.PrinterSettings
        If PrintDialog.ShowDialog() = DialogResult.OK Then

            PrintDocument.PrinterSettings = PrintDialog.PrinterSettings
            Dim pSettings As New Printing.PageSettings
            With pSettings.Margins
                .Left = 50
                .Right = 50
                .Top = 50
                .Bottom = 50
            End With
            pSettings.Landscape = False
            PrintDocument.DefaultPageSettings = pSettings

            PrintPreviewDialog.Document = PrintDocument
            Dim results As DialogResult = PrintPreviewDialog.ShowDialog()
            ' The pages loaded each element in turn: the chosen element is shown again.
            _DataHandler.LoadElement(tsElements.SelectedIndex, True, True, True)

            fntText = New Drawing.Font("Verdana", 14)

            intLeftMargin = PrintDocument.DefaultPageSettings.Margins.Left
            intTopMargin = PrintDocument.DefaultPageSettings.Margins.Top

        End If
        booPrintAll = False
        tsPrint.Enabled = True
        tsPrintAll.Enabled = True
    End Sub
#End Region

    Private Sub tsCritical_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsCritical.Click
        ' Cancel stops here; Yes or No is stored and the critical run starts.
        Dim oResult As DialogResult = MessageBox.Show(My.Resources.ResourceManager.GetString("CriticalText" & ResourceEnding), My.Resources.ResourceManager.GetString("CriticalTextTitle" & ResourceEnding), MessageBoxButtons.YesNoCancel)

        If oResult = DialogResult.Cancel Then
            Exit Sub
        End If
        CriticalMode = oResult

        GetAllCritical()

    End Sub
    ''' <summary>
    ''' Returns 0 after showing a message when the threshold text is not numeric or is negative;
    ''' otherwise it stores the value in dblCriticalThreshold and returns -1. Callers test only for
    ''' 0.
    ''' </summary>
    Function CheckThreshold() As Double
        Dim dblCheck As Double = 0
        If Not IsNumeric(tsThreshold.Text) Then
            MsgBox(My.Resources.ResourceManager.GetString("ErrThresholdNumeric" & ResourceEnding))
        ElseIf CDbl(tsThreshold.Text) < 0 Then
            MsgBox(My.Resources.ResourceManager.GetString("ErrThresholdPositive" & ResourceEnding))
        Else
            dblCriticalThreshold = tsThreshold.Text()
            dblCheck = -1
        End If
        Return dblCheck
    End Function

    ''' <summary>
    ''' Runs the utilization pass on a BackgroundWorker while the loading dialog is shown modally.
    ''' ShowDialog returns when bw_RunWorkerCompleted closes the dialog or the user closes it with
    ''' Cancel or Abort, in which case cancellation is requested.
    ''' </summary>
    Private Sub GetAllCritical()
        If trvLoad.Nodes.Count < 1 Then
            MsgBox(My.Resources.ResourceManager.GetString("ErrLoadCase" & ResourceEnding))
        Else
            If CheckThreshold() = 0 Then Exit Sub


            bw = New BackgroundWorker()
            bw.WorkerSupportsCancellation = True
            bw.WorkerReportsProgress = True
            AddHandler bw.DoWork, AddressOf bw_DoWork
            AddHandler bw.ProgressChanged, AddressOf bw_ProgressChanged
            AddHandler bw.RunWorkerCompleted, AddressOf bw_RunWorkerCompleted

            ' The dialog must exist before the worker starts, because the progress and completion
            ' handlers use it.
            loadingcritical = New loading(ResourceEnding)

            ' The critical button stays disabled until the completion handler enables it again.
            tsCritical.Enabled = False

            If (bw.IsBusy <> True) Then bw.RunWorkerAsync()
            result = loadingcritical.ShowDialog()

            If result = DialogResult.Cancel Or result = DialogResult.Abort Then
                'Cancel async operation...
                bw.CancelAsync()
            End If
        End If
    End Sub

    Private bw As BackgroundWorker
#Region "Handle Background Worker Events"
    ''' <summary>
    ''' Loads every element without display, since all three flags are False, and stores the
    ''' returned maximum utilization at the element's index. Cancellation is checked before each
    ''' element, so a cancel stops the loop before the next element is loaded.
    ''' </summary>
    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim count As Integer = 0

        If bw.CancellationPending = True Then
            e.Cancel = True
        Else

            If trvLoad.Nodes.Count < 1 Then
                MsgBox(My.Resources.ResourceManager.GetString("ErrLoadCase" & ResourceEnding))
            Else
                Dim strElement As String = ""
                ' Sized to the current element count, so indexes match tsElements for the removal
                ' step in the completion handler.
                ReDim dblMaxExploit(0 To tsElements.Items.Count - 1)

                Dim TSVGraph(7) As DataVisualization.Charting.Series

                lngCurrCritical = 1
                lngTotalCritical = tsElements.Items.Count
                For i As Long = 0 To tsElements.Items.Count - 1

                    bw.WorkerSupportsCancellation = True

                    If bw.CancellationPending = True Then
                        e.Cancel = True
                        Exit For
                    Else
                        ' Progress is reported before each element: with 4 elements the values are
                        ' 0, 25, 50 and 75, and the counter text moves from 1/4 to 4/4.
                        bw.ReportProgress(CInt(Math.Ceiling(i / tsElements.Items.Count * 100)))
                        lngCurrCritical = i + 1
                        dblMaxExploit(i) = _DataHandler.LoadElement(i, False, False, False)

                    End If

                Next

            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after the worker ends, whether by finishing, cancel or error. Only after a complete
    ''' run, and outside print-all mode, elements whose maximum utilization is below the threshold
    ''' are removed from both the combo box and the DataHandler.
    ''' </summary>
    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

        If e.Cancelled Then
            MsgBox(My.Resources.ResourceManager.GetString("Cancelled" & ResourceEnding))
        ElseIf e.Error IsNot Nothing Then
            MsgBox("Error: " & e.Error.Message)
        Else
            If booPrintAll = False Then
                Dim dblThreshold As Double
                ' The threshold is read from the text box again, with 1 used when it is not
                ' numeric.
                If Not IsNumeric(tsThreshold.Text) Then
                    dblThreshold = 1
                Else
                    dblThreshold = CDbl(tsThreshold.Text)
                End If
                ' Walks backwards so a removal cannot shift the elements still to be checked. With
                ' utilizations {0.5, 1.2, 0.9} and threshold 1, index 2 and then index 0 are
                ' removed and only the 1.2 element stays.
                For i As Long = tsElements.Items.Count - 1 To 0 Step -1

                    If dblMaxExploit(i) < dblThreshold Then
                        tsElements.Items.RemoveAt(i)
                        _DataHandler.RemoveElement(i)
                    End If
                Next

            End If

        End If
        ' Enables the button again and closes the loading dialog, which lets ShowDialog in
        ' GetAllCritical return.
        tsCritical.Enabled = True
        booPrintAll = False
        loadingcritical.Close()

    End Sub

    ''' <summary>
    ''' Runs on the form's thread; the bar gets the reported percentage and the text reads the
    ''' shared counters.
    ''' </summary>
    Private Sub bw_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        loadingcritical.SetValue(CInt(e.ProgressPercentage))
        loadingcritical.SetText(lngCurrCritical & "/" & lngTotalCritical)
    End Sub
#End Region

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CyvoTroInfo.ShowInfo(fAxApp.FullExePath, Me)

    End Sub

    Private Sub tsTSV_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsTSV.ItemClicked

    End Sub

    Private Sub PrintPreviewDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog.Load

    End Sub
    ''' <summary>
    ''' Queries the host catalog and reads entries of the returned string array. Any runtime error
    ''' goes to hError, which shows the error and closes the form.
    ''' </summary>
    Sub CheckLicense()
        On Error GoTo hError
        Dim sel2 As Array = Array.CreateInstance(GetType(String), 0)
        Dim caty As AxisVMCatalog = fAxApp.Catalog
        Dim ret As Long = caty.GetMaterialNames(CType(-84542731, ENationalDesignCode), sel2)
        ' When the entry at index 3 is 3 or 4, DemoVersion is set to false and the method returns
        ' without setting Dongle and Lizenznehmer. Otherwise those two take the entries at index 1
        ' and 2, and DemoVersion keeps its value.
        If sel2(3) = 3 Or sel2(3) = 4 Then
            DemoVersion = False
            Exit Sub
        End If

        Dongle = sel2(1)
        Lizenznehmer = sel2(2)
        Exit Sub
hError:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl() & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Close()


    End Sub

    ''' <summary>
    ''' Bolds the chosen node and splits its "type,kind,id" tooltip to set the load in the
    ''' DataHandler, then redraws the current element under that load. Group nodes carry "menu"
    ''' instead of the three-part text.
    ''' </summary>
    Private Sub trvLoad_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvLoad.AfterSelect
        trvLoad.SelectedNode.NodeFont = New Font(trvLoad.Font, FontStyle.Bold)
        trvLoad.Focus()
        Dim lngAnalysisType As Long = CLng(trvLoad.SelectedNode.ToolTipText.Split(",")(0))
        Dim lngLoadId As Long = CLng(trvLoad.SelectedNode.ToolTipText.Split(",")(2))
        Dim lngLoadType As Long = CLng(trvLoad.SelectedNode.ToolTipText.Split(",")(1))
        _DataHandler.SetLoadCase(lngAnalysisType, lngLoadId, lngLoadType)

        If tsElements.Items.Count > 0 Then

            _DataHandler.LoadElement(tsElements.SelectedIndex, True, True, True)
        End If

    End Sub

    ''' <summary>
    ''' Returns the previous selection to regular font before the new node is bolded; when nothing
    ''' is selected yet the Catch skips this.
    ''' </summary>
    Private Sub trvLoad_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trvLoad.BeforeSelect
        Try
            trvLoad.SelectedNode.NodeFont = New Font(trvLoad.Font, FontStyle.Regular)
        Catch
        End Try
    End Sub


    Private Sub ButtonInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        CyvoTroInfo.ShowInfo(fAxApp.FullExePath, Me)
    End Sub

    ''' <summary>
    ''' Builds the resource suffix from the chosen item, e.g. "EN" gives "_EN", and relabels the
    ''' form with it.
    ''' </summary>
    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged
        ResourceEnding = "_" & cbSprache.SelectedItem
        ChangeLanguage()
    End Sub

    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        ' Opens the link from AppsResourceManager with the system's default handler.
        Process.Start(AppsResourceManager.GetSupportLink())
    End Sub


End Class
