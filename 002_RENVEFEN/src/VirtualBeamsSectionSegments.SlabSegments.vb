' Places AxisVM section segments along every edge of the chosen slabs, offset a small distance
' from each edge. For each slab, it gathers the distinct members lying on the slab's contour
' lines. It then builds one segment per member, shifted by the offset and tested against the
' sorted polygon so that it lands on the slab side. Progress, cancellation and a single error
' label share the form fields abbrechen, ProblemDomain_ID and error_information. After all slabs
' are processed, it turns on section contours in the active window and offers to save the model.
Imports Welravik.GUI.Basic.IW
Imports Welravik.Apps.Core.Types
Imports Welravik.Apps.Core.UTIL
Imports Welravik.Apps.Core

Partial Public Class VirtualBeamsSectionSegments
    Inherits System.Windows.Forms.Form

#Region "Slabs functions"
    Public Sub setSectionSegmentsSlabs()
        Dim myNewSection As New AxisVM.RSection ' object to hold section segments
        Dim myUnitDirectionVector, myOffsetVector, myDirectionVector As AxisVM.RPoint3d ' necessary vectors to calculate segment coordinates
        Dim myOffsetLength As Double
        Dim offset As Double ' variables to store values

        Dim oldView As AxisVM.EView
        Dim ExtDispParams As New AxisVM.RExtendedDisplayParameters_V153
        Dim lStaticParametersID As Long
        Dim oArray As Array
        Dim myCenter As AxisVM.RPoint3d

        pbProgress.Minimum = 0
        pbProgress.Maximum = 100
        BtnSet.Visible = False
        pbProgress.Visible = True
        lblTime.Visible = True
        lblTime.Text = "Setting section segments..."

        error_information = "Error in function setSectionSegmentsSlabs()."
        abbrechen = False
        If CbxDeleteAllSEG.Checked = True Then
            ' When the checkbox is ticked, existing sections are removed before new ones are
            ' added, so a rerun does not stack duplicates.
            AxisSections.Clear()
        End If
        If RDB_Slabs_selection1.Checked = True Then

            ' The first radio option selects every slab. Otherwise the user's current selection is
            ' used as it stands.
            AxisDomains.SelectAllSlabs(AxisVM.ELongBoolean.lbTrue)
            AxisModel.Refresh()

        End If
        Dim iCount As Integer
        Dim selectedIDs As Array
        ' The call fills selectedIDs and returns how many slabs are selected. A count of zero
        ' means there is nothing to process.
        iCount = AxisDomains.GetSelectedSlabIds(selectedIDs)

        If iCount = 0 Then
            msg = My.Resources.ResourceManager.GetString("ErrorNoSlabsSelected" & ResourceEnding)

            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Information + MsgBoxStyle.SystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)
            ' Because the rest of the work sits in the Else branch, the method ends after this
            ' message.
            ToDoBeforeExit()

        Else

            For i = LBound(selectedIDs) To UBound(selectedIDs)
                ' Each slab advances the bar by an equal share. With 4 slabs, the second one (i =
                ' 1) sets (2 / 4) * 100 = 50.
                pbProgress.Value = ((i + 1) / (UBound(selectedIDs) + 1)) * pbProgress.Maximum
                ' DoEvents lets the form handle pending clicks between slabs, which is how
                ' abbrechen can become True mid-run. Jumping to the handler with abbrechen set
                ' skips the error report.
                Application.DoEvents()
                If abbrechen = True Then
                    GoTo Err_IDsecholen
                End If
                ' This sub gets the information of a domain and tries to set section segments on all sides of it.
                'select slab and add to the model
                Dim slab As New MySlab
                slab.UID = AxisDomains.get_UID(selectedIDs(i))
                slab.Domain = AxisDomains.Item(AxisDomains.get_IndexOfUID(slab.UID))
                slab.arrContourLines = slab.Domain.ContourLines
                ' The index is stored in a form field so the error handler can report and reselect
                ' the slab being processed.
                ProblemDomain_ID = AxisDomains.get_IndexOfUID(slab.UID) ' Index of the domain, used when a section segment cannot be placed automatically.
                Dim polygon() As Integer = Nothing
                ' Members are created on the slab's contour lines before their MemberID is read.
                AxisMembers.Add(slab.arrContourLines)

                ' This loop collects the distinct member IDs of the contour lines in the order
                ' they are first met. Contour lines with member IDs 5, 5, 7 give polygon = {5, 7}.
                For j = LBound(slab.arrContourLines) To UBound(slab.arrContourLines)
                    Dim eachLine = New MyContourLine()
                    eachLine.UID = AxisLines.get_UID(slab.arrContourLines(j))
                    Dim memberID As Integer = AxisLines.Item(slab.arrContourLines(j)).MemberID
                    If memberID > 0 Then
                        If polygon Is Nothing Then
                            ReDim Preserve polygon(0)
                            polygon(0) = memberID
                        Else
                            If isInArray(memberID, polygon) = False Then
                                ' ReDim Preserve grows the array by one element and keeps the
                                ' existing IDs. The new ID goes in the last slot.
                                ReDim Preserve polygon(polygon.Length)
                                polygon(UBound(polygon)) = memberID
                            End If
                        End If
                    Else
                        ' A contour line without a member (ID 0 or less) stops the whole run, not
                        ' just this slab. Slabs not yet processed get no segments.
                        msg = My.Resources.ResourceManager.GetString("ErrorNoMembersFound" & ResourceEnding)
                        MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
                        MsbStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Information + MsgBoxStyle.SystemModal
                        answer = MsgBox(msg, MsbStyle, MsbTitle)
                        ToDoBeforeExit()
                        Exit Sub
                    End If
                Next

                ' Edge numbering restarts at 1 for every slab and is only used in the segment
                ' name.
                Dim secSeg As Integer = 1
                ' The sorted polygon is what isInside tests against below. The unsorted polygon
                ' still drives the edge order.
                Dim arrPolygon As Array = SortPolygonLines(polygon)
                For k = LBound(polygon) To UBound(polygon)
                    ' From here on, a failing call inside the edge loop stops the run at
                    ' Err_IDsecholen, which reports it and names the slab.
                    On Error GoTo Err_IDsecholen
                    Dim myID As String = ""
                    ' The name joins the text box prefix, the localized "Slab" word, the slab
                    ' index, a dash, the localized "Edge" word and the edge number.
                    myID = TbxSlabs.Text & My.Resources.ResourceManager.GetString("Slab" & ResourceEnding) & " " & AxisDomains.get_IndexOfUID(slab.UID) & "-" & My.Resources.ResourceManager.GetString("Edge" & ResourceEnding) & " " & secSeg
                    secSeg = secSeg + 1
                    If myID = "" Then
                        MsgBox("At least one section segment for slab " & ProblemDomain_ID & " could not be set. Please check the slab and contact Fabrikam.")
                    End If
                    Dim memberEachLine = New MyContourLine()
                    Dim myMember As AxisVM.AxisVMMember
                    memberEachLine.UID = AxisLines.get_UID(polygon(k))
                    ' The member's start and end node coordinates become the ends of the edge that
                    ' the segment runs parallel to.
                    myMember = AxisMembers.Item(polygon(k))
                    AxisNodes.GetNodeCoord(myMember.StartNode, myCenter)
                    memberEachLine.SNode = myCenter
                    AxisNodes.GetNodeCoord(myMember.EndNode, memberEachLine.ENode)
                    ' The text box holds centimetres. An entry of "25" gives 0.25 m. Text that
                    ' cannot convert to a number raises an error that goes to Err_IDsecholen.
                    offset = TbxOffset.Text * 0.01 'Convert offset from centimetre to metres
                    myDirectionVector = VectorSubstraction(memberEachLine.SNode, memberEachLine.ENode)
                    ' Only the x and y parts of the offset vector are normalized below. The z of
                    ' myUnitDirectionVector is never assigned, so the shift stays in plan.
                    myOffsetVector = getOffsetVector(myDirectionVector)
                    myOffsetLength = VectorLength(myOffsetVector)
                    ' For an offset vector of (0, 4, z) with length 4, the unit vector becomes (0,
                    ' 1), rounded to three decimals.
                    myUnitDirectionVector.x = Math.Round(myOffsetVector.x / myOffsetLength, 3)
                    myUnitDirectionVector.y = Math.Round(myOffsetVector.y / myOffsetLength, 3)

                    'Set section segment details 
                    myNewSection.SectionType = AxisVM.ESectionType.stSegment
                    myNewSection.Name = myID
                    myNewSection.Visible = AxisVM.ELongBoolean.lbTrue
                    myNewSection.InAllResultBlocks = AxisVM.ELongBoolean.lbTrue
                    myNewSection.ForAllResultComponents = AxisVM.ELongBoolean.lbTrue


                    'first segment 
                    Dim myNewSectionSegmentPoint As AxisVM.RPoint3d
                    ' With start node (2, 3, 0), unit vector (0, 1) and offset 0.25, the first
                    ' point is (2, 3.25, 0).
                    myNewSectionSegmentPoint.x = Math.Round(memberEachLine.SNode.x + (myUnitDirectionVector.x * offset), 3)
                    myNewSectionSegmentPoint.y = Math.Round(memberEachLine.SNode.y + (myUnitDirectionVector.y * offset), 3)
                    myNewSectionSegmentPoint.z = Math.Round(memberEachLine.SNode.z, 3)
                    myNewSection.P = myNewSectionSegmentPoint

                    Dim myNewSectionSegmentEndPoint As AxisVM.RPoint3d
                    myNewSectionSegmentEndPoint.x = Math.Round(memberEachLine.ENode.x + (myUnitDirectionVector.x * offset), 3)
                    myNewSectionSegmentEndPoint.y = Math.Round(memberEachLine.ENode.y + (myUnitDirectionVector.y * offset), 3)
                    myNewSectionSegmentEndPoint.z = Math.Round(memberEachLine.ENode.z, 3)
                    myNewSection.SegmentEndP = myNewSectionSegmentEndPoint
                    ' The same RSection object is reused for every edge. An index outside 0–3
                    ' keeps the display mode from the previous edge.
                    If CbxSegWalls.SelectedIndex = 0 Then
                        myNewSection.DisplayMode = AxisVM.ESectionDisplayMode.sdmDiagramOnly
                    ElseIf CbxSegWalls.SelectedIndex = 1 Then
                        myNewSection.DisplayMode = AxisVM.ESectionDisplayMode.sdmDiagramAvg
                    ElseIf CbxSegWalls.SelectedIndex = 2 Then
                        myNewSection.DisplayMode = AxisVM.ESectionDisplayMode.sdmDiagramRes
                    ElseIf CbxSegWalls.SelectedIndex = 3 Then
                        myNewSection.DisplayMode = AxisVM.ESectionDisplayMode.sdmResultant
                    End If
                    ' The normal of the section is the in-plan unit vector, so it points the same
                    ' way the segment was shifted.
                    myNewSection.N = myUnitDirectionVector


                    'Check if section segment is in a domain. Check position of segment by calculating the center of the segment.
                    Dim segmentCenter As AxisVM.RPoint3d
                    ' The midpoint stands for the whole segment in the inside test. Its z is taken
                    ' from the start point.
                    segmentCenter.x = (myNewSectionSegmentPoint.x + myNewSectionSegmentEndPoint.x) / 2
                    segmentCenter.y = (myNewSectionSegmentPoint.y + myNewSectionSegmentEndPoint.y) / 2
                    segmentCenter.z = myNewSectionSegmentPoint.z

                    ' A segment is only added on the first try when its midpoint falls inside the
                    ' sorted slab polygon.
                    Dim segmentOnCorrectSide As Boolean = isInside(arrPolygon, arrPolygon.Length, segmentCenter)
                    If segmentOnCorrectSide Then AxisSections.Add(myNewSection)

                    'Check every newly set section segment, i.e. if it is on the right side of the slab.
                    'If it is on wrong side just set a segment on the other side of the edge.
                    If segmentOnCorrectSide = False Then
                        ' Negating the offset mirrors the segment to the other side of the edge.
                        ' Offset is re-read from the text box on the next edge, so the sign does
                        ' not carry over.
                        offset = -offset
                        myNewSectionSegmentPoint.x = memberEachLine.SNode.x + (myUnitDirectionVector.x * offset)
                        myNewSectionSegmentPoint.y = Math.Round(memberEachLine.SNode.y + (myUnitDirectionVector.y * offset), 3)
                        myNewSectionSegmentPoint.z = memberEachLine.SNode.z
                        myNewSection.P = myNewSectionSegmentPoint

                        myNewSectionSegmentEndPoint.x = memberEachLine.ENode.x + (myUnitDirectionVector.x * offset)
                        myNewSectionSegmentEndPoint.y = Math.Round(memberEachLine.ENode.y + (myUnitDirectionVector.y * offset), 3)
                        myNewSectionSegmentEndPoint.z = memberEachLine.ENode.z
                        myNewSection.SegmentEndP = myNewSectionSegmentEndPoint
                        ' The mirrored segment is added before the second inside test. A failed
                        ' test only raises a message and leaves the segment in the model.
                        AxisSections.Add(myNewSection)

                        'Check if section segment is in a domain. Check position of segment by calculating the center of the segment.
                        segmentCenter.x = (myNewSectionSegmentPoint.x + myNewSectionSegmentEndPoint.x) / 2
                        segmentCenter.y = (myNewSectionSegmentPoint.y + myNewSectionSegmentEndPoint.y) / 2
                        segmentOnCorrectSide = isInside(arrPolygon, arrPolygon.Length, segmentCenter)
                        If segmentOnCorrectSide = False Then
                            MsgBox("Section segment in domain of ID " & AxisDomains.get_IndexOfUID(slab.UID) & " could not be set properly. Please contact Fabrikam.")
                        End If
                    End If
                Next

            Next
            Dim ActiveWindow As Integer = AxisWindows.ActiveWindowIndex
            ' The active window's display parameters are read, changed and written back, so only
            ' SectPlaneContour differs from the current settings.
            AxisWindows.GetStaticDisplayParameters_V153(ActiveWindow, ExtDispParams, lStaticParametersID, oArray)
            ExtDispParams.SectPlaneContour = True
            AxisWindows.SetStaticDisplayParameters_V153(ActiveWindow, ExtDispParams, lStaticParametersID, oArray)

            'Refresh Model, necessary
            AxisModel.Refresh()
            AxisModel.BeginUpdate()

            AxisModel.EndUpdate()
            'Set Progress Bar and Button accordingly

            pbProgress.Visible = False

            BtnSet.Visible = True
            pbProgress.Value = 0
            lblTime.Visible = False
            ' The view is switched to perspective and then back, so the model ends in the view it
            ' had before.
            oldView = AxisModel.View
            AxisModel.View = AxisVM.EView.vPerspective
            AxisModel.View = oldView

            ToDoBeforeExit()
            msg = My.Resources.ResourceManager.GetString("SEGfinished" & ResourceEnding)
            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.SystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)
            If answer = MsgBoxResult.Yes Then
                ' Saving overwrites the model's current file.
                AxisModel.SaveToFile(AxisModel.FileName, AxisVM.ELongBoolean.lbTrue)
            End If
            Me.Focus()
            Me.BringToFront()
            Exit Sub

' The handler is reached both by a failing call inside the edge loop and by user cancellation
' through abbrechen.
Err_IDsecholen:
            ' All walls and slabs are deselected first, so that after an error only the problem
            ' slab is left selected.
            AxisDomains.SelectAllWalls(False)
            AxisDomains.SelectAllSlabs(False)
            If Not abbrechen Then
                ' The report combines the runtime error number, description and source, the method
                ' name, the slab index and the function label set at the start.
                Dim ErrBESCHREIB As String = "Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodInfo.GetCurrentMethod.Name & vbNewLine & "ProblemDomain_ID" & ProblemDomain_ID & vbNewLine & vbNewLine & error_information
                MsgBox(ErrBESCHREIB)
                AxisDomains.set_Selected(ProblemDomain_ID, AxisVM.ELongBoolean.lbTrue)
            End If
            DoInErrorHandler()
        End If

    End Sub
#End Region

End Class
