' Creates section lines (segment sections) in an AxisVM model across wall domains, running the
' work on a BackgroundWorker so the form stays responsive. setSectionSegments validates the
' position input and acts as a start/cancel toggle: it either builds and starts a new worker or
' requests cancellation. bw_DoWork calls SetSectionSegmentsWalls, which walks the selected walls
' and adds one section, or a stack of evenly spaced sections, to each wall. Progress text travels
' back through ReportProgress to bw_ProgressChanged. The methods share form state: bw,
' booRunningSection, timeStart and the option controls. The remaining functions are small geometry
' and array helpers.
Imports AxisVM
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Threading.Thread

Partial Public Class VirtualBeamsSectionSegments
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Treats vectors as parallel only when their components match, or match with opposite sign,
    ''' within tolerance, so (1,0,0) and (-1,0,0) give True but (2,0,0) and (1,0,0) give False. It
    ''' does not normalise its inputs. On an error it returns the default False after the handler
    ''' runs.
    ''' </summary>
    Public Function vectorsParallel(vector1 As RPoint3d, vector2 As RPoint3d) As Boolean

        On Error GoTo ErrorHandler

        Dim isParallel As Boolean = False
        ' The first test covers the same direction and the second, using sums, covers the opposite
        ' direction; each axis must pass for the branch to hold.
        If (Math.Abs(vector1.x - vector2.x) < tolerance) And (Math.Abs(vector1.y - vector2.y) < tolerance) And (Math.Abs(vector1.z - vector2.z) < tolerance) Then
            isParallel = True

        ElseIf ((Math.Abs(vector1.x + vector2.x) < tolerance) And (Math.Abs(vector1.y + vector2.y) < tolerance) And (Math.Abs(vector1.z + vector2.z) < tolerance)) Then
            isParallel = True

        End If

        vectorsParallel = isParallel
        Exit Function


' If abbrechen is set, the error goes to DoInErrorHandler; otherwise a message box shows the error
' number, line and method name. In both cases the AxisVM window is then made visible again.
ErrorHandler:
        If abbrechen = True Then
            DoInErrorHandler()
        Else
            MsgBox("Error: " & Err.Number & vbNewLine &
            "Description: " & Err.Description & vbNewLine &
            "Error Line: " & Err.Erl & vbNewLine &
            Err.Source & vbNewLine & vbNewLine &
            System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End If

        fAxApp.Visible = ELongBoolean.lbTrue

    End Function


    ''' <summary>
    ''' Decides from a line's start node whether the line lies on one side of the bounding box given
    ''' by the min/max values. It has no declared return type, so it returns an Object: a Boolean
    ''' normally, and Nothing after an error.
    ''' </summary>
    Public Function is_domain_boundary(ByVal Domain As AxisVMDomain, ByVal Line As AxisVMLine, ByVal minX As Double, ByVal maxX As Double, ByVal minY As Double, ByVal maxY As Double)
        On Error GoTo ErrorHandler

        Dim tol As Double = dblTol
        Dim vec1 As RPoint3d
        vec1.x = 1
        vec1.y = 0
        vec1.z = 0
        Dim is_boundary As Boolean = False


        Dim Node As RNode
        ' Only the start node is read, so the end node's position has no effect on the result.
        AxisNodes.GetNode(Line.StartNode, Node)

        ' A box that is flat in y is tested against the x limits. For example, with minY = maxY =
        ' 0, minX = 0 and maxX = 5, a start node at x = 5 gives True. Otherwise the node's y is
        ' compared with minY and maxY.
        If Math.Abs(minY - maxY) < tol Then
            If (Math.Abs(Node.x - minX) < tol) Or (Math.Abs(Node.x - maxX) < tol) Then
                is_boundary = True
            End If
        Else
            If (Math.Abs(Node.y - minY) < tol) Or (Math.Abs(Node.y - maxY) < tol) Then
                is_boundary = True
            End If
        End If

        Return is_boundary


ErrorHandler:
        If abbrechen Then
            DoInErrorHandler()
        Else
            MsgBox("Error: " & Err.Number & vbNewLine &
             "Description: " & Err.Description & vbNewLine &
             "Error Line: " & Err.Erl & vbNewLine &
             Err.Source & vbNewLine & vbNewLine &
             System.Reflection.MethodBase.GetCurrentMethod().Name)
        End If

        fAxApp.Visible = ELongBoolean.lbTrue

    End Function
    ''' <summary>
    ''' A line counts as vertical when both end nodes share x and y within tolerance, so only z
    ''' differs. Coincident nodes also give True. After an error the function returns False.
    ''' </summary>
    Public Function lineIsVertical(ByVal AxisLine As AxisVMLine) As Boolean

        On Error GoTo ErrorHandler

        Dim StartN As RNode
        Dim EndN As RNode
        AxisNodes.GetNode(AxisLine.StartNode, StartN)
        AxisNodes.GetNode(AxisLine.EndNode, EndN)
        If Math.Abs(StartN.x - EndN.x) < tolerance _
         And Math.Abs(StartN.y - EndN.y) < tolerance Then
            Return True
        Else
            Return False
        End If


ErrorHandler:
        If abbrechen Then
            DoInErrorHandler()
        Else
            MsgBox("Error: " & Err.Number & vbNewLine &
                       "Description: " & Err.Description & vbNewLine &
                       "Error Line: " & Err.Erl & vbNewLine &
                       Err.Source & vbNewLine & vbNewLine &
                       System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End If

        fAxApp.Visible = ELongBoolean.lbTrue

    End Function

    ''' <summary>
    ''' Scans every element of Array1 without stopping at the first hit. An empty Array1 gives
    ''' False.
    ''' </summary>
    Private Function ContainsAnyElements(ByVal Array1() As Integer, ByVal Array2() As Integer) As Boolean
        Dim contains As Boolean = False
        For Each i As Integer In Array1
            If Array2.Contains(i) Then contains = True
        Next

        Return contains

    End Function
    ''' <summary>
    ''' Runs on the worker thread. For each selected wall it picks base points, finds the wall
    ''' height and adds sections named from the prefix plus the wall ID or name. Sections are
    ''' numbered " - n" when a raster is requested. Name clashes with existing sections, compared
    ''' without regard to case, are resolved with an "_k" suffix.
    ''' </summary>
    Private Sub SetSectionSegmentsWalls()
        On Error GoTo ErrorHandler

        error_information = "Error in function : SetSectionSegmentWalls()"

        Dim ReferenceSection As RSection
        Dim SegList As System.Array

        Dim p(0) As RPoint3d

        SegList = System.Array.CreateInstance(GetType(Long), 0)
        ReDim p(1)

        Dim massLength As Double
        Dim sectionPoints() As RPoint3d = Nothing
        Dim Segments As List(Of Long)
        Dim oldPoints() As RPoint3d
        Dim newPoint As RPoint3d
        Dim LoadCnt As Integer = 0
        Dim StreckenLastnList As System.Array
        StreckenLastnList = System.Array.CreateInstance(GetType(Long), 0)

        ' The first selection option selects every wall first, so the ID query below returns all
        ' walls.
        If RDB_SEGWalls_selection1.Checked Then
            AxisDomains.SelectAllWalls(ELongBoolean.lbTrue)
            AxisModel.Refresh()
        End If

        Dim domainName As String
        Dim Walldomains As System.Array
        ' With no walls selected the user is told and nothing is created; the worker then finishes
        ' normally.
        lngCount = AxisDomains.GetSelectedWallIds(Walldomains)
        If lngCount = 0 Then
            msg = My.Resources.ResourceManager.GetString("ErrorNoWallsSelectedSEG" & ResourceEnding)
            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = vbInformation + vbSystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)
            Exit Sub
        End If

        Dim i As Long
        ' Walldomains holds the wall IDs, and i indexes that array.
        For i = LBound(Walldomains) To UBound(Walldomains)
            ' Progress runs from 1 to 100 over the walls; for 4 walls it shows 25, 50, 75, 100.
            ' The label below uses i before the step, so the first wall shows 0%. Bar and label are
            ' set through ReportProgress (bw_ProgressChanged), which runs on the form's thread.
            Dim percent As Integer = (i + 1) / (UBound(Walldomains) + 1) * 100

            ' timeStart is set in setSectionSegments just before the worker starts. The label
            ' chooses its hour/minute/second format from the TimeSpan components.
            Dim elapsedSpan As TimeSpan = Now - timeStart

            If elapsedSpan.Minutes > 0 Then
                If elapsedSpan.Hours > 0 Then

                    bw.ReportProgress(percent, Math.Ceiling((i) / lngCount * 100) & "%, " & elapsedSpan.Hours & "h " & elapsedSpan.Minutes & "min " & elapsedSpan.Seconds & " sec")
                Else
                    bw.ReportProgress(percent, Math.Ceiling((i) / lngCount * 100) & "%, " & elapsedSpan.Minutes & "min " & elapsedSpan.Seconds & " sec")

                End If
            Else
                bw.ReportProgress(percent, Math.Ceiling((i) / lngCount * 100) & "%, " & elapsedSpan.Seconds & " sec")

            End If

            ' Cancellation is checked once per wall, before that wall's work. Exit For still
            ' reaches the model refresh after the loop.
            If bw.CancellationPending = True Then
                bw.ReportProgress(0, "Cancelling...")
                Exit For
            End If

            ' The name list is rebuilt for each wall, so it holds sections added for earlier walls
            ' but not the ones being added for the current wall. AxisSections is indexed from 1.
            Dim allSectionNames(AxisSections.Count - 1) As String
            Dim SectionTemp As New RSection
            For i1 As Long = 1 To AxisSections.Count
                AxisSections.GetItem(i1, SectionTemp)
                allSectionNames(i1 - 1) = SectionTemp.Name.ToString
            Next

            AxisDomain = AxisDomains.Item(Walldomains(i))

            'sections umbenennen
            Dim addOn As String = ""
            ' addOn and current restart for each wall because their declarations with initialisers
            ' run on every pass.
            Dim current As Integer = 1
            Dim textname As String = tbxPrefix.Text
            ' An empty or blank prefix falls back to "Auto-".
            If String.IsNullOrWhiteSpace(textname) Then
                textname = "Auto-"
            End If
            ' And binds tighter than Or, so this reads (selected And option 2) Or (option 2 off).
            ' With option 2 on, only walls still marked selected are processed.
            If AxisDomains.get_Selected(Walldomains(i)) = ELongBoolean.lbTrue And RDB_SEGWalls_selection2.Checked Or RDB_SEGWalls_selection2.Checked = False Then


                Dim DomainLineIds As System.Array = AxisDomain.ContourLines
                Dim BeamLines As List(Of Long)
                sectionPoints = Nothing
                ' The code below reads sectionPoints(0) and sectionPoints(1), so whichever finder
                ' runs must leave at least two points there.
                If rbnLocationLowest.Checked Then
                    BeamLines = FindLowestLines(DomainLineIds, sectionPoints)
                Else

                    BeamLines = FindWidthLines(DomainLineIds, sectionPoints)
                End If

                ' A wall whose height is below dblTol gets no section.
                Dim dbHeight As Double = GetHeight(DomainLineIds)
                If Not (dbHeight < dblTol) Then

                    ReferenceSection = New RSection
                    ReferenceSection.SectionType = ESectionType.stSegment
                    If rbtID.Checked Then
                        ' With the ID option, wall 7 becomes "0007".
                        domainName = CInt(Walldomains(i)).ToString("0000")
                    Else
                        domainName = AxisDomain.Name
                    End If


                    'scheife
                    If cbRaster.Checked Then
                        ReferenceSection.Visible = ELongBoolean.lbTrue
                        ' Arrays are reference types, so the z changes below also change
                        ' sectionPoints.
                        oldPoints = sectionPoints

                        ' For horizontal sections located by width, both points are raised to the
                        ' higher z so the section line is level.
                        If rbnTypeHorizontal.Checked And rbnLocationWidth.Checked Then
                            If oldPoints(0).z > oldPoints(1).z Then
                                oldPoints(1).z = oldPoints(0).z
                            Else
                                oldPoints(0).z = oldPoints(1).z
                            End If
                        End If
                        ' For example, a 3.0 height at 10 % gives 0.3. A centimetre value is
                        ' divided by 100, so 30 also gives 0.3.
                        If rbnPercentage.Checked Then
                            massLength = dbHeight * tbxPosition.Text / 100
                        ElseIf rbnCMeters.Checked Then
                            massLength = CDbl(tbxPosition.Text) / 100

                        End If



                        Dim newStep As Double = 0

                        ' Distance between the first and last section: 3.0 - 2 × 0.3 = 2.4.
                        Dim newLength As Double = dbHeight - massLength * 2

                        Dim distance As Double
                        Dim amount As Integer
                        ' Spacing mode: 50 becomes 0.5, and 2.4 / 0.5 = 4.8 rounds to 5 intervals,
                        ' giving a step of 0.48 and six sections. Math.Round rounds halves to
                        ' even, so 4.5 becomes 4.
                        If rbCM.Checked Then
                            distance = CDbl(tbRasterAbstand.Text) / 100
                            amount = Math.Round(newLength / distance)
                            newStep = newLength / amount
                        End If
                        If rbAnzahl.Checked Then
                            ' Count mode: the entered number is the total number of sections, so 5
                            ' gives 4 intervals of 0.6 across 2.4.
                            amount = CInt(tbRasterAbstand.Text) - 1


                            newStep = newLength / amount
                        End If

                        ' Tries the base name with " - 1". If an existing name matches, the suffix
                        ' advances (_1, _2, …) until a free name is found.
                        Dim isincluded As Boolean = True
                        While isincluded
                            isincluded = False
                            For Each sectionname In allSectionNames
                                If String.Compare(textname & domainName & addOn & " - 1", sectionname, True) = 0 Then
                                    addOn = "_" & current
                                    isincluded = True
                                    current = current + 1
                                    Exit For
                                End If
                            Next
                            If isincluded = False Then
                                ReferenceSection.Name = textname & domainName & addOn & " - 1"
                            End If
                        End While


                        ' The first section sits massLength above the base points, for example at
                        ' z + 0.3.
                        For n = 0 To 1
                            oldPoints(n).z = oldPoints(n).z + massLength
                        Next n

                        ' P and SegmentEndP are the two ends of the section line.
                        ReferenceSection.P = oldPoints(0)
                        ReferenceSection.SegmentEndP = oldPoints(1)

                        Dim LocationVector As New RPoint3d
                        LocationVector.x = 0
                        LocationVector.y = 0
                        LocationVector.z = 1
                        ' N is set to the global z direction.
                        ReferenceSection.N = LocationVector

                        Dim result As RResultBlock
                        result.AnalysisType = 0
                        result.LoadCaseId = 1
                        result.ResultType = 0

                        ReferenceSection.Visible = ELongBoolean.lbTrue
                        ReferenceSection.InAllResultBlocks = ELongBoolean.lbTrue
                        ReferenceSection.ForAllResultComponents = ELongBoolean.lbTrue
                        ReferenceSection.DisplayMode = ESectionDisplayMode.sdmDiagramRes
                        ReferenceSection.DiagInPlane = ELongBoolean.lbTrue

                        ' The same ReferenceSection variable is changed and added again for each
                        ' further level, so the display settings made here carry into every later
                        ' Add.
                        AxisSections.Add(ReferenceSection)

                        ' LoadCnt counts walls that received sections, not individual sections.
                        LoadCnt = LoadCnt + 1
                        ' Levels 2 to amount+1 each move up by newStep; in the six-section example
                        ' the last one lands at z + 2.7, which is the height minus massLength.
                        ' With zero intervals this loop does not run and only the first section
                        ' exists.
                        For n = 2 To amount + 1
                            isincluded = True
                            While isincluded
                                isincluded = False
                                For Each sectionname In allSectionNames
                                    ' addOn carries over from earlier levels, so all sections of a
                                    ' wall share one suffix unless a later number also clashes.
                                    If String.Compare(textname & domainName & addOn & " - " & n, sectionname, True) = 0 Then
                                        addOn = "_" & current
                                        isincluded = True
                                        current = current + 1
                                        Exit For
                                    End If
                                Next
                                If isincluded = False Then
                                    ReferenceSection.Name = textname & domainName & addOn & " - " & n
                                End If
                            End While
                            For n1 = 0 To 1
                                oldPoints(n1).z = oldPoints(n1).z + newStep
                            Next n1
                            ReferenceSection.P = oldPoints(0)
                            ReferenceSection.SegmentEndP = oldPoints(1)
                            AxisSections.Add(ReferenceSection)
                        Next n


                    Else
                        ' Single-section mode: the name has no " - n" number, and the same clash
                        ' suffixing is applied.
                        Dim isincluded As Boolean = True
                        While isincluded
                            isincluded = False
                            For Each sectionname In allSectionNames
                                If String.Compare(textname & domainName & addOn, sectionname, True) = 0 Then
                                    addOn = "_" & current
                                    isincluded = True
                                    current = current + 1
                                    Exit For
                                End If
                            Next
                            If isincluded = False Then
                                ReferenceSection.Name = textname & domainName & addOn
                            End If
                        End While
                        ReferenceSection.Visible = ELongBoolean.lbTrue

                        oldPoints = sectionPoints

                        If rbnTypeHorizontal.Checked And rbnLocationWidth.Checked Then
                            If oldPoints(0).z > oldPoints(1).z Then
                                oldPoints(1).z = oldPoints(0).z

                            Else
                                oldPoints(0).z = oldPoints(1).z
                            End If
                        End If
                        If rbnPercentage.Checked Then
                            massLength = dbHeight * tbxPosition.Text / 100
                        ElseIf rbnCMeters.Checked Then
                            massLength = CDbl(tbxPosition.Text) / 100
                        End If


                        ' The single section is placed massLength above the base points, using the
                        ' same height rule as raster mode.
                        For n = 0 To 1
                            oldPoints(n).z = oldPoints(n).z + massLength
                        Next n

                        ReferenceSection.P = oldPoints(0)
                        ReferenceSection.SegmentEndP = oldPoints(1)

                        Dim LocationVector As New RPoint3d
                        LocationVector.x = 0
                        LocationVector.y = 0
                        LocationVector.z = 1
                        ReferenceSection.N = LocationVector

                        Dim result As RResultBlock
                        result.AnalysisType = 0
                        result.LoadCaseId = 1
                        result.ResultType = 0


                        ReferenceSection.InAllResultBlocks = ELongBoolean.lbTrue
                        ReferenceSection.ForAllResultComponents = ELongBoolean.lbTrue
                        ReferenceSection.DisplayMode = ESectionDisplayMode.sdmDiagramRes
                        ReferenceSection.DiagInPlane = ELongBoolean.lbTrue


                        AxisSections.Add(ReferenceSection)

                        LoadCnt = LoadCnt + 1
                    End If

                End If

            End If


            ' In the demo build, processing stops once three walls have received sections, after a
            ' dialog is shown. Exit Sub also skips the model refresh below.
            If LoadCnt >= 3 And DemoVersion Then
                Dim m1 = New msgboxL1()
                Dim result As DialogResult = m1.ShowDialog

                Exit Sub
            End If
        Next i
        ' Refreshes the AxisVM model once after all walls are done, or after a cancel.
        AxisModel.Refresh()

        Exit Sub

' The message also includes the current wall name and section name to show where the failure
' happened.
ErrorHandler:
        DoInErrorHandler()
        MsgBox("Error: " & Err.Number & vbNewLine &
                       "Description: " & Err.Description & vbNewLine &
                       "Error Line: " & Err.Erl & vbNewLine &
                       Err.Source & vbNewLine & vbNewLine &
                       System.Reflection.MethodBase.GetCurrentMethod().Name & vbNewLine &
                       error_information & vbNewLine &
                       domainName & vbNewLine &
                       ReferenceSection.Name
           )
        fAxApp.Visible = ELongBoolean.lbTrue
        ClosedbyCode = False
        ' This runs in the background worker: the form is closed on its own thread.
        Me.Invoke(New MethodInvoker(AddressOf Me.Close))

    End Sub
    ''' <summary>
    ''' Starts the worker if none is running and cancels it if one is. Both uses pass through the
    ''' same position checks first.
    ''' </summary>
    Public Sub setSectionSegments()
        On Error GoTo ErrorHandler

        error_information = "Error in function : SetSectionSegments()"

        ' Turning the check off lets the worker thread read the option controls directly; it
        ' shows progress through ReportProgress.
        Control.CheckForIllegalCrossThreadCalls = False

        'begrenzungsabgabe überprüfen numeric
        If Not IsNumeric(tbxPosition.Text) Then
            ' IsNumeric accepts only text that converts to a number, so the comparisons below can
            ' convert it to Double.
            msg = My.Resources.ResourceManager.GetString("errorposition" & ResourceEnding)
            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = vbInformation + vbSystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)
            Exit Sub
        End If
        ' With percentages, 100 or more is rejected, since two offsets of that size would exceed
        ' the wall height.
        If tbxPosition.Text >= 100 And rbnPercentage.Checked Then
            msg = My.Resources.ResourceManager.GetString("errorpercentage" & ResourceEnding)
            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = vbInformation + vbSystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)
            Exit Sub
        End If
        ' Zero and negative positions are rejected in both modes.
        If tbxPosition.Text <= 0 Then
            msg = My.Resources.ResourceManager.GetString("error0" & ResourceEnding)
            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = vbInformation + vbSystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)
            Exit Sub
        End If


        ' booRunningSection is the toggle flag, which makes a second call act as cancel.
        If booRunningSection = False Then
            ' A new worker is created on each start, and its handlers are attached to that new
            ' instance.
            bw = New BackgroundWorker
            bw.WorkerSupportsCancellation = True
            bw.WorkerReportsProgress = True

            AddHandler bw.DoWork, AddressOf Me.bw_DoWork
            AddHandler bw.ProgressChanged, AddressOf Me.bw_ProgressChanged
            AddHandler bw.RunWorkerCompleted, AddressOf Me.bw_RunWorkerCompleted

            pbProgress.Minimum = 0
            pbProgress.Maximum = 100

            BtnSet.Visible = False
            pbProgress.Visible = True
            lblTime.Visible = True
            lblTime.Text = My.Resources.ResourceManager.GetString("loading" & ResourceEnding)
            timeStart = Now

            BtnSet.Text = My.Resources.ResourceManager.GetString("cancel" & ResourceEnding)
            booRunningSection = True

            ' The worker was just created, so IsBusy is false here and RunWorkerAsync starts it.
            If Not bw.IsBusy = True Then
                bw.RunWorkerAsync()
            End If


        Else
            ' Cancellation is only requested; SetSectionSegmentsWalls notices it when it reaches
            ' the next wall.
            BtnSet.Text = My.Resources.ResourceManager.GetString("SetSection" & ResourceEnding)
            booRunningSection = False
            bw.CancelAsync()
        End If

        Exit Sub


' This handler runs on the UI thread, so the form is closed directly rather than through Invoke.
ErrorHandler:
        DoInErrorHandler()
        MsgBox("Error: " & Err.Number & vbNewLine &
                   "Description: " & Err.Description & vbNewLine &
                   "Error Line: " & Err.Erl & vbNewLine &
                   Err.Source & vbNewLine & vbNewLine &
                   System.Reflection.MethodBase.GetCurrentMethod().Name & vbNewLine &
                    error_information
        )
        fAxApp.Visible = ELongBoolean.lbTrue
        ClosedbyCode = False
        Me.Close()

    End Sub
    ''' <summary>
    ''' Worker entry point. It checks for cancellation before and after the wall processing so that
    ''' a cancelled run sets e.Cancel.
    ''' </summary>
    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        On Error GoTo ErrorHandler

        If bw.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        SetSectionSegmentsWalls()


        'check job
        If bw.CancellationPending Then
            ' Reports 100 with a "Cancelled." text so the bar and label show the final state.
            e.Cancel = True
            bw.ReportProgress(100, "Cancelled.")
            Exit Sub
        End If


        Exit Sub

' Unlike the other handlers, this one shows the message before DoInErrorHandler and does not close
' the form.
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbNewLine &
                       "Description: " & Err.Description & vbNewLine &
                       "Error Line: " & Err.Erl & vbNewLine &
                       Err.Source & vbNewLine & vbNewLine &
                       System.Reflection.MethodBase.GetCurrentMethod().Name
        )
        DoInErrorHandler()

        fAxApp.Visible = ELongBoolean.lbTrue

    End Sub
    ''' <summary>
    ''' The value stays within the 0–100 range set at start; UserState holds the progress text built
    ''' in SetSectionSegmentsWalls.
    ''' </summary>
    Private Sub bw_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)
        pbProgress.Value = e.ProgressPercentage
        lblTime.Text = e.UserState
    End Sub
    ''' <summary>
    ''' Sets the horizontal and parallel options by hand on click so that exactly one of them stays
    ''' checked.
    ''' </summary>
    Private Sub rbnTypeHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnTypeHorizontal.Click
        rbnTypeHorizontal.Checked = True
        rbnTypeParallel.Checked = False
    End Sub


End Class
