' Builds geometry data for the form from the model API: it collects the nodes along a straight run
' of lines, judges wall heights and the above/below side against a slab level, and creates section
' cuts under the walls above so their forces can be read back as line loads. WallOfAxSection has
' to run before ReadAxSectionResults, because it stores the SectionID that the load readers query
' and resets the Loads list they append to. ReadAxSectionResults walks each wall in a domain's
' WallsAsLoad for each load case and uses the radio buttons to pick integrated resultants or
' surface forces. ReadInfoOfNode fills ListofNodes, keyed by node UID, which CalculateHeight and
' ReadNodesBelowAbove later look up. The folder, info and licence handlers are form setup and UI
' steps.
Imports System.Collections.Concurrent
Imports System.Drawing.Design
Imports System.IO
Imports System.Math
Imports AxisVM
Imports Welravik.Apps.Core

Partial Public Class frm3Dto2D
    Inherits System.Windows.Forms.Form

#Region "MyVariables"


#End Region

    ''' <summary>Find all nodes between two nodes and return back a List</summary>
    Public Function FindNodesBetween(Node1 As Integer, Node2 As Integer) As List(Of Integer)
        ' Breadth-first walk from Node1. Each node in lNodeList is expanded through its connected
        ' lines. A neighbour joins only if the step from the current node points the same way as
        ' Node1→Node2 and it lies no farther from Node1 than Node2, so the walk stays on the
        ' straight segment. On a runtime error a message is shown and an empty list is returned.
        On Error GoTo Err_Handler
        Dim aNodeList As New List(Of Integer)

        Dim n1Coord As RPoint3d
        Dim n2Coord As RPoint3d

        AxNodes.GetNodeCoord(Node1, n1Coord)
        AxNodes.GetNodeCoord(Node2, n2Coord)

        ' This is the reference direction for every step test. For Node1 at (0,0,0) and Node2 at
        ' (0,0,3) it is (0,0,1).
        Dim UnitVector As RPoint3d = GetUnitVector(n1Coord, n2Coord)

        ' This is the cut-off distance. In the example above, an aligned neighbour at 3.2 from
        ' Node1 is still rejected.
        Dim Lenght As Double = GetVectorLenght(n1Coord, n2Coord)

        Dim Lines As Array

        Dim lNodeList As New List(Of Integer)

        lNodeList.Add(Node1)

        Dim j As Integer = 0
        ' lNodeList grows while it is being read, so j works as a queue pointer and the loop ends
        ' once every added node has been expanded. The Contains checks keep each node in the list
        ' only once, so the walk terminates.
        Do Until j = lNodeList.Count
            'check for all nodes connectted
            AxNodes.GetConnectedLines(lNodeList(j), Lines)

            Dim aLine As AxisVM.AxisVMLine
            Dim sNodeID As Integer
            Dim eNodeID As Integer
            Dim NewNodeCoords As RPoint3d
            Dim SNodeCoords As AxisVM.RPoint3d
            AxNodes.GetNodeCoord(lNodeList(j), SNodeCoords)

            Dim i As Integer = 1
            ' Connected line arrays are read from index 1 to UBound, so element 0 takes no part
            ' here.
            Do Until i > UBound(Lines, 1)
                aLine = AxLines(Lines(i))
                sNodeID = aLine.StartNode
                eNodeID = aLine.EndNode

                ' A line may be stored in either orientation, so whichever end is not the current
                ' node is taken as the neighbour.
                If sNodeID = lNodeList(j) Then
                    AxNodes.GetNodeCoord(eNodeID, NewNodeCoords)
                    Dim UnitVectorC As RPoint3d = GetUnitVector(SNodeCoords, NewNodeCoords)
                    ' Only the same sense passes, not the reverse. With Node1 at z=0 and the
                    ' current node at z=1, a neighbour at z=0 gives (0,0,-1) and is skipped, so
                    ' the walk never turns back.
                    If VectorsareSameDirection2(UnitVectorC, UnitVector) Then
                        Dim CLenght As Double = GetVectorLenght(n1Coord, NewNodeCoords)
                        If lNodeList.Contains(eNodeID) = False And CLenght <= Lenght Then
                            lNodeList.Add(eNodeID)
                        End If
                    Else
                        'Nothing
                    End If
                Else
                    AxNodes.GetNodeCoord(sNodeID, NewNodeCoords)
                    Dim UnitVectorC As RPoint3d = GetUnitVector(SNodeCoords, NewNodeCoords)
                    Dim CLenght As Double = GetVectorLenght(n1Coord, NewNodeCoords)

                    If VectorsareSameDirection2(UnitVectorC, UnitVector) Then
                        CLenght = GetVectorLenght(n1Coord, NewNodeCoords)
                        If lNodeList.Contains(sNodeID) = False And CLenght <= Lenght Then
                            lNodeList.Add(sNodeID)
                        End If
                    Else
                        'Nothing
                    End If
                End If
                i += 1
            Loop

            ' The array is cleared so the next GetConnectedLines call fills a fresh one.
            Lines = Nothing
            j += 1
        Loop

        ' Returning here keeps the normal path out of the error handler below.
        Return lNodeList
Err_Handler:
        MsgBox(Err.Source & vbNewLine & Err.Erl & vbNewLine & Err.Description)
        Return aNodeList
    End Function

    ''' <summary>
    ''' Euclidean distance between the two points, e.g. (0,0,0) to (3,4,0) gives 5.
    ''' </summary>
    Public Function GetVectorLenght(Node1Coord As RPoint3d, Node2Coord As RPoint3d) As Double
        Dim x = Node2Coord.x - Node1Coord.x
        Dim y = Node2Coord.y - Node1Coord.y
        Dim z = Node2Coord.z - Node1Coord.z
        Return Sqrt(x * x + y * y + z * z)
    End Function
    ''' <summary>
    ''' Gives the direction from Node1Coord to Node2Coord scaled to length 1, e.g. (0,0,0)→(3,4,0)
    ''' gives (0.6,0.8,0). Coincident points give a zero length and NaN components, which fail every
    ''' DTol comparison in the direction tests.
    ''' </summary>
    Public Function GetUnitVector(Node1Coord As RPoint3d, Node2Coord As RPoint3d) As RPoint3d

        Dim x = Node2Coord.x - Node1Coord.x
        Dim y = Node2Coord.y - Node1Coord.y
        Dim z = Node2Coord.z - Node1Coord.z
        Dim Lenght As Double = Sqrt(x * x + y * y + z * z)
        Dim UVector As New RPoint3d
        UVector.x = x / Lenght
        UVector.y = y / Lenght
        UVector.z = z / Lenght

        Return UVector
    End Function

    ''' <summary>
    ''' Returns the number of wall/load-case pairs processed: 2 walls and 3 load cases give 6. The
    ''' wall loop is the outer one, so each wall gets all its load cases in turn before the next
    ''' wall starts.
    ''' </summary>
    Public Function ReadAxSectionResults(ByRef aDomain As MyDomain)
        Dim c As Integer
        For Each NewWall As myConnectedWallAbove In aDomain.WallsAsLoad
            ' Load case indices run from 1 to Count, the same 1-based indexing used by the
            ' AxLoadCases calls in the readers.
            Dim nL As Integer = AxLoadCases.Count
            For LCi = 1 To nL
                SetLoadsInWallAbove(NewWall, LCi)
                c += 1
            Next
        Next
        Return c
    End Function

    Private Sub SetLoadsInWallAbove(ByRef NewWall As myConnectedWallAbove, LoadCaseIndex As Integer)
        ' Integrated resultants are used only when all three options are checked, giving one
        ' constant load per section. Any other combination reads the varying surface forces point
        ' by point.
        If rbDurchschnitt.Checked And rbTotalLenght.Checked And rbTotal.Checked Then
            'Integrated resultants
            SetLoadsFromIntegratedresultants(NewWall, LoadCaseIndex)
        Else
            'Surface forces
            SetLoadsFromSurfaceForces(NewWall, LoadCaseIndex)
        End If
    End Sub

    ''' <summary>
    ''' Adds up the N resultant of every segment chain of the wall's section for this load case and
    ''' stores the sum as one uniform line load between the section's start and end points.
    ''' </summary>
    Private Sub SetLoadsFromIntegratedresultants(NewWall As myConnectedWallAbove, LoadCaseIndex As Integer)
        On Error GoTo Err_Handler
        'NewWall=ConnectedWallAbove of myDomain.WallsAsLoad!
        Dim aSeg As AxisVM.RSectionSegmentIntegratedResultant
        Dim aError As Integer

        Dim loadAsKN As Double = 0
        ' Chains are read from 1 to the chain count. A count of 0 leaves loadAsKN at 0, and then
        ' no load is added.
        Dim nChains As Integer = AxSections.GetSegmentChainCount(NewWall.SectionID)
        For i = 1 To nChains
            'SectionIDs is recognizable in WallAbove part!
            aError = AxSections.GetSegmentChainIntegratedResultantByLoadCaseId(NewWall.SectionID, i, LoadCaseIndex, 0, EAnalysisType.atLinearStatic, aSeg)

            ' A non-positive return code is treated as a failure: the chain is reported and
            ' skipped, so loadAsKN then holds only the chains that could be read.
            If aError <= 0 Then
                'Section is not within resultblock...
                MsgBox("Error Read Section " & aError)
                Continue For

            End If

            ' Chains add up, so two chains with N of -40 and -25 give -65.
            loadAsKN += aSeg.N

        Next
        Dim NewLoad As New myLoads

        NewLoad.LoadCaseUID = AxLoadCases.get_UID(LoadCaseIndex)
        NewLoad.LoadGroupID = AxLoadCases.get_GroupID(LoadCaseIndex)

        'At this moment I have the total force on 1m Wall
        'Now I have to calculate the start and endnode of the WallAbove- PART
        Dim FrameRes As AxisVM.RSection
        ' The section's endpoints become the load line, so the load runs exactly along the cut
        ' created in WallOfAxSection.
        AxSections.GetItem(NewWall.SectionID, FrameRes)
        NewLoad.SNode = FrameRes.P
        NewLoad.ENode = FrameRes.SegmentEndP

        'RSection has Thickness of Polygon (Wall) (3D-Model 0 revers
        NewLoad.SNode.z -= 0.043
        NewLoad.ENode.z -= 0.043
        '==========================================================================================================================================
        NewLoad.SLoadIntensity = loadAsKN
        NewLoad.ELoadIntensity = loadAsKN

        'Except zeroload!!
        If loadAsKN <> 0.0 Then
            ' Contains relies on the equality of myLoads, so a load equal to one already stored is
            ' not added a second time.
            If NewWall.Loads.Contains(NewLoad) = False Then
                'Add new load if not already in Walls Load-List
                NewWall.Loads.Add(NewLoad)
            End If
        Else
            'ZeroLoad
        End If

        Exit Sub

Err_Handler:
        MsgBox(Err.Source & vbNewLine & Err.Erl & vbNewLine & Err.Description & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Sub

    ''' <summary>
    ''' Reads surface force values at the points of each segment chain. Each pair of neighbouring
    ''' points becomes one linearly varying load piece from point j to point j+1.
    ''' </summary>
    Private Sub SetLoadsFromSurfaceForces(NewWall As myConnectedWallAbove, LoadCaseIndex As Integer)
        On Error GoTo Err_Handler
        'NewWall=ConnectedWallAbove of myDomain.WallsAsLoad!
        Dim nChains As Integer = AxSections.GetSegmentChainCount(NewWall.SectionID)

        For i = 1 To nChains
            Dim errValue As Integer
            Dim PointCoords As Array
            Dim NyCoords As Array
            Dim NzCoords As Array

            ' The three arrays are filled together, so PointCoords(j) and NyCoords(j) refer to the
            ' same point. Only the sfvNy component is used.
            errValue = AxSections.GetSegmentChainSurfaceForcesByLoadCaseId(NewWall.SectionID, i, LoadCaseIndex, 0, EAnalysisType.atLinearStatic, PointCoords, NyCoords, NzCoords)

            If errValue <= 0 Then
                'Section is not within resultblock...
                MsgBox("Error Read Section " & errValue)
                Continue For
            End If

            ' Pieces run from j to j+1, so the last start index is UBound-1. A chain with points
            ' 1..5 gives four pieces.
            For j = 1 To UBound(NyCoords, 1) - 1
                Dim NewLoad As New myLoads

                NewLoad.LoadCaseUID = AxLoadCases.get_UID(LoadCaseIndex)
                NewLoad.LoadGroupID = AxLoadCases.get_GroupID(LoadCaseIndex)

                'At this moment I have no nodecoords withing wall!
                'Now I have to calculate the start and endnode of the WallAbove- PART
                NewLoad.SLoadIntensity = NyCoords(j).sfvNy
                NewLoad.ELoadIntensity = NyCoords(j + 1).sfvNy

                ' The points are lowered by the same 0.043 as in the integrated path, which
                ' reverses the raise made in WallOfAxSection.
                NewLoad.SNode = PointCoords(j)
                NewLoad.ENode = PointCoords(j + 1)

                'RSection has Thickness of Polygon (Wall) (3D-Model 0 revers
                NewLoad.SNode.z -= 0.043
                NewLoad.ENode.z -= 0.043
                '==========================================================================================================================================

                'Except zeroload!!
                'area to small
                If (NewLoad.SLoadIntensity = 0.0 And NewLoad.ELoadIntensity = 0.0) Or (Math.Abs(NewLoad.SNode.x - NewLoad.ENode.x) < DTol And Math.Abs(NewLoad.SNode.y - NewLoad.ENode.y) < DTol) Then
                    'ZeroLoad
                Else
                    ' This is reached only when at least one end has a nonzero intensity and the
                    ' ends differ in plan by at least DTol in x or y. Zero pieces and purely
                    ' vertical pieces have already been dropped.
                    If NewWall.Loads.Contains(NewLoad) = False Then
                        'Add new load if not already in Walls Load-List
                        NewWall.Loads.Add(NewLoad)
                    End If
                End If
            Next
            ' The arrays are released before the next chain's call fills them.
            NyCoords = Nothing
            PointCoords = Nothing
            NzCoords = Nothing
        Next

        Exit Sub

Err_Handler:
        MsgBox(Err.Source & vbNewLine & Err.Erl & vbNewLine & Err.Description & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Sub

    ''' <summary>
    ''' Creates an invisible segment section along the wall's edge, raised by 0.043, and stores its
    ''' ID in Wall.SectionID. It also gives the wall an empty Loads list for the readers to append
    ''' to. Returns the section ID.
    ''' </summary>
    Private Function WallOfAxSection(Wall As myConnectedWallAbove)
        On Error GoTo Err_Handler
        Dim newSection As AxisVM.RSection
        newSection = New AxisVM.RSection
        ' Making the section valid in all result blocks lets the readers query it for any load
        ' case.
        newSection.InAllResultBlocks = AxisVM.ELongBoolean.lbTrue

        newSection.P.x = Wall.SNode.x
        newSection.P.y = Wall.SNode.y
        'Z too high- on top of surface...
        newSection.P.z = Wall.SNode.z + 0.043

        newSection.SegmentEndP.x = Wall.ENode.x
        newSection.SegmentEndP.y = Wall.ENode.y
        'Z too high- on top of surface...
        newSection.SegmentEndP.z = Wall.ENode.z + 0.043


        newSection.N.x = 0
        newSection.N.x = 0
        newSection.N.z = 1

        newSection.SectionType = ESectionType.stSegment
        ' AxSections.Count is read before Add, so each new section's name differs from the ones
        ' added before it, even for walls sharing a ListID.
        newSection.Name = "Wall " & Wall.ListID & " to 3d " & AxSections.Count
        newSection.DiagInPlane = ELongBoolean.lbFalse
        newSection.ForAllResultComponents = ELongBoolean.lbTrue
        newSection.Visible = ELongBoolean.lbFalse
        newSection.DisplayMode = ESectionDisplayMode.sdmNone
        ' The returned ID is written straight into the wall, so after a failed Add the later
        ' GetSegmentChainCount calls receive a non-positive SectionID.
        Wall.SectionID = AxSections.Add(newSection)

        If Wall.SectionID <= 0 Then
            MsgBox("Error Section ID " & Wall.SectionID & vbNewLine &
                newSection.P.x & ", " & newSection.P.y & ", " & newSection.P.z & vbNewLine &
                    newSection.SegmentEndP.x & ", " & newSection.SegmentEndP.y & ", " & newSection.SegmentEndP.z)

        End If

        'SectionID=Id of section corresponding to Wall (Surface)
        'SetList for WallAbove-Parts (d=1m!)
        Wall.Loads = New List(Of myLoads)


        Return Wall.SectionID
Err_Handler:
        MsgBox(Err.Source & vbNewLine & Err.Erl & vbNewLine & Err.Description & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Like the two functions below, this compares the lists element by element, in order, using
    ''' the element type's default equality, and prints the result to debug output. Lists holding
    ''' the same items in a different order compare unequal.
    ''' </summary>
    Private Shared Function CompareMyNodeLists(a As List(Of myNode), b As List(Of myNode)) As Boolean
        Dim res As Boolean
        res = Enumerable.SequenceEqual(a, b)
        Debug.Print(String.Format("MyNode lists equal: {0}", res.ToString))
        Return res
    End Function

    Private Shared Function CompareMyDomainLists(a As List(Of MyDomain), b As List(Of MyDomain)) As Boolean
        Dim res As Boolean
        res = Enumerable.SequenceEqual(a, b)
        Debug.Print(String.Format("MyDomain lists equal: {0}", res.ToString))
        Return res
    End Function

    Private Shared Function CompareIntegerLists(a As List(Of Integer), b As List(Of Integer)) As Boolean
        Dim res As Boolean
        res = Enumerable.SequenceEqual(a, b)
        Debug.Print(String.Format("Integer lists equal: {0}", res.ToString))
        Return res
    End Function

    ''' <summary>
    ''' Z values are rounded to 2 decimals only for the side test. The stored values are unrounded.
    ''' A level of 3.004 and a node at 2.996 both round to 3.00, so that node counts for either
    ''' direction. Nodes on the other side are left out of temp, so they take no part in Max and
    ''' Min. An empty temp makes Max throw.
    ''' </summary>
    Public Function CalculateHeight(NodesIDs As List(Of Integer), direction As EDirection, levelZDomain As Double) As Double
        '"Height" of Wall
        levelZDomain = Math.Round(levelZDomain, 2)
        Dim Height As Double
        Dim temp As New List(Of Double)

        For i = 0 To NodesIDs.Count - 1
            Dim NodeId As Integer
            Dim aNode As myNode = Nothing
            ' The incoming IDs are model node indices. They are turned into UIDs because
            ' ListofNodes is keyed by UID.
            NodeId = AxNodes.get_UID(NodesIDs(i))
            ' A missing or Nothing entry stops the whole calculation with an exception instead of
            ' skipping that node.
            If ListofNodes.TryGetValue(NodeId, aNode) = False Or IsNothing(aNode) Then
                'NodeIds (3D)
                Throw New System.Exception(String.Format("Node with UID = {0}not found !", NodeId))
            End If

            Dim TempZCoord As Double = Math.Round(aNode.NodeZ, 2)
            ' Only dAbove and dBelow collect nodes. Any other direction leaves temp empty.
            If direction = EDirection.dAbove Then
                If TempZCoord >= levelZDomain Then temp.Add(aNode.NodeZ)
            ElseIf direction = EDirection.dBelow Then
                If TempZCoord <= levelZDomain Then temp.Add(aNode.NodeZ)
            End If

        Next
        Dim maxZ, minZ As Double
        maxZ = temp.Max
        minZ = temp.Min

        ' Height spans only the nodes on the chosen side. With nodes at 3.00, 5.80 and 0.20, level
        ' 3.00 and dAbove, the height is 5.80-3.00 = 2.80.
        Height = maxZ - minZ
        ' A zero height, e.g. when only one node lies on that side, is reported but still
        ' returned.
        If Height = 0 Then
            MsgBox("error")
        End If
        Return Height
    End Function

    ''' <summary>
    ''' Classifies each node against SlabLevel and merges the results. Nodes on both sides give
    ''' dBoth, nodes on one side give that side, and only on-level nodes or an empty list give
    ''' dNone. Nodes within DTol of the level don't change the result: with SlabLevel 3, nodes at
    ''' 3.0 and 5.0 give dAbove.
    ''' </summary>
    Public Function ReadNodesBelowAbove(NodesIDs As List(Of Integer), SlabLevel As Double) As EDirection
        Dim direction As EDirection = EDirection.dAbove

        Dim directions As New List(Of EDirection)
        For i = 0 To NodesIDs.Count - 1
            Dim aNode As myNode = Nothing

            If ListofNodes.TryGetValue(AxNodes.get_UID(NodesIDs(i)), aNode) = False Or IsNothing(aNode) Then
                'NodeIds (3D)
                Throw New System.Exception("Node not found !")
            End If

            If Math.Abs(aNode.NodeZ - SlabLevel) < DTol Then
                directions.Add(EDirection.dNone)
            Else
                If aNode.NodeZ < SlabLevel Then
                    directions.Add(EDirection.dBelow)
                Else
                    directions.Add(EDirection.dAbove)
                End If
            End If
        Next
        If directions.Contains(EDirection.dAbove) And directions.Contains(EDirection.dBelow) Then
            direction = EDirection.dBoth
        ElseIf directions.Contains(EDirection.dAbove) Then
            direction = EDirection.dAbove
        ElseIf directions.Contains(EDirection.dBelow) Then
            direction = EDirection.dBelow
        Else
            direction = EDirection.dNone
        End If

        Return direction
    End Function

    ''' <summary>
    ''' Returns true when the vectors match within DTol per component or are exact opposites within
    ''' DTol, so (0,0,-1) passes against (0,0,1). The tolerance is absolute, not relative to length.
    ''' </summary>
    Public Function VectorsareSameDirection(Node1 As RPoint3d, Node2 As RPoint3d) As Boolean
        Dim sameDirection As Boolean = False
        If Math.Abs(Node1.x - Node2.x) < DTol And Math.Abs(Node1.y - Node2.y) < DTol And Math.Abs(Node1.z - Node2.z) < DTol Then
            sameDirection = True
        End If

        If Math.Abs(Node1.x + Node2.x) < DTol And Math.Abs(Node1.y + Node2.y) < DTol And Math.Abs(Node1.z + Node2.z) < DTol Then
            sameDirection = True
        End If

        Return sameDirection
    End Function

    ''' <summary>
    ''' Same test without the opposite case, so (0,0,-1) against (0,0,1) is false. FindNodesBetween
    ''' depends on this to move only away from Node1.
    ''' </summary>
    Public Function VectorsareSameDirection2(Node1 As RPoint3d, Node2 As RPoint3d) As Boolean
        Dim sameDirection As Boolean = False
        If Math.Abs(Node1.x - Node2.x) < DTol And Math.Abs(Node1.y - Node2.y) < DTol And Math.Abs(Node1.z - Node2.z) < DTol Then
            sameDirection = True
        End If

        Return sameDirection
    End Function



    Private Sub tbDirectory_TextChanged(sender As Object, e As EventArgs) Handles tbDirectory.TextChanged

    End Sub

    Private Sub btnFolder_Click(sender As Object, e As EventArgs) Handles btnFolder.Click
        'Step One: Select Folder
        FolderBrowserDialog1.SelectedPath = tbDirectory.Text
        Dim fo As DialogResult
        fo = FolderBrowserDialog1.ShowDialog()
        If fo = Windows.Forms.DialogResult.OK Then
            ' A selection that no longer exists clears the box instead of keeping an invalid path.
            If System.IO.Directory.Exists(FolderBrowserDialog1.SelectedPath) Then
                tbDirectory.Text = FolderBrowserDialog1.SelectedPath & "\"
            Else
                tbDirectory.Text = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Empty text and existing folders pass unchanged. Any other text shows a localized message,
    ''' looked up by the resource key plus ResourceEnding, and is cut back to its parent path, so
    ''' a\b\c becomes a\b. e.Cancel is never set, so focus can still leave the box.
    ''' </summary>
    Private Sub tbDirectory_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles tbDirectory.Validating
        If String.IsNullOrEmpty(tbDirectory.Text) Then

        ElseIf System.IO.Directory.Exists(tbDirectory.Text) Then


        Else
            MsgBox(My.Resources.ResourceManager.GetString("str_Gültigen_Ordner" & ResourceEnding))
            tbDirectory.Text = System.IO.Path.GetDirectoryName(tbDirectory.Text)
        End If
    End Sub

    ''' <summary>
    ''' Queries GetMaterialNames with a fixed key and returns early when element 3 is 3 or 4 or the
    ''' host's major version is below 15. Otherwise it stores Dongle and Lizenznehmer and asks
    ''' LicenseCheck about the Plugins folder beside the executable. Only a failed check changes
    ''' LicenseOK, setting it to False.
    ''' </summary>
    Public Sub testLizenz()
        On Error GoTo Err_Handler

        Dim MaterialNames As Array = Nothing
        Dim Index As Long = AxCatalog.GetMaterialNames(-84542731, MaterialNames)

        'Konstruktion-> Lizenznehmer : 3 oder 4
        If MaterialNames(3) = 3 Or MaterialNames(3) = 4 Then
            Exit Sub
        End If

        'Versionsabfrage
        Dim Versi As Integer = CInt(AxApp.Version.Substring(0, 2))
        If Versi < 15 Then
            Exit Sub
        End If

        Dongle = CInt(MaterialNames(1))
        Lizenznehmer = MaterialNames(2)


        Dim CheckString As String = Path.GetDirectoryName(AxApp.FullExePath) & "\Plugins\"

        If LicenseCheck.IsLicenseOK(Dongle, Modul, Version, CheckString) = False Then
            LicenseOK = False
            Exit Sub
        End If

        Exit Sub
Err_Handler:
        MsgBox("Error: " & Err.Number & vbNewLine &
               "Description: " & Err.Description & vbNewLine &
               "Error Line: " & Err.Erl & vbNewLine &
               Err.Source & vbNewLine & vbNewLine &
               System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Sub

    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        ' The dialog gets this assembly's version, not the host's.
        AppInfo.ShowInfo(Me, Modul, System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString(), My.Resources.ReleaseNotes, AxApp.FullExePath, DemoVersion)
    End Sub


    ''' <summary>
    ''' Maps each domain UID to its surface UIDs. The UIDs are first collected serially by 1-based
    ''' domain index, then AddDomainSurfaceUIDs runs once per domain in parallel and writes into the
    ''' shared dictionary.
    ''' </summary>
    Private Function GetDomainsSurfaceUIDs() As ConcurrentDictionary(Of Integer, List(Of Integer))
        Dim DomainSurfaceIDlist As New ConcurrentDictionary(Of Integer, List(Of Integer))
        Dim DomainUIDs As New List(Of Integer)

        '**** Get List of Surfaces ****

        For DomainNo = 1 To AxDomains.Count
            DomainUIDs.Add(AxDomains.get_UID(DomainNo))
        Next

        ' Results go into a ConcurrentDictionary because the iterations run in parallel. A domain
        ' without a mesh maps to an empty list.
        Parallel.ForEach(DomainUIDs, Sub(DomainUID) AddDomainSurfaceUIDs(DomainUID, DomainSurfaceIDlist))

        Return DomainSurfaceIDlist
    End Function

    ''' <summary>
    ''' Uses the same pattern as the domain lookup: member UIDs are collected serially, then
    ''' AddMemberLineUIDs fills each member's line UID list in parallel.
    ''' </summary>
    Private Function GetMembersLineUIDs() As ConcurrentDictionary(Of Integer, List(Of Integer))
        Dim MemberLineIDList As New ConcurrentDictionary(Of Integer, List(Of Integer))
        Dim MemberUIDs As New List(Of Integer)

        For LineNo = 1 To AxMembers.Count
            Dim MemberNo As Integer = AxMembers.get_UID(LineNo)
            MemberUIDs.Add(MemberNo)
        Next

        Parallel.ForEach(MemberUIDs, Sub(MemberID) AddMemberLineUIDs(MemberID, MemberLineIDList))

        Return MemberLineIDList
    End Function

    ''' <summary>
    ''' Builds one myNode for a model node index: its UID, its coordinates, and the distinct domain
    ''' and member UIDs it touches. It then adds the node to ListofNodes and reports progress. e is
    ''' Nothing outside the background worker, and then the progress bar is updated directly.
    ''' </summary>
    Private Sub ReadInfoOfNode(aNodeId As Integer, e As System.ComponentModel.DoWorkEventArgs)
        Dim SurfaceIds As Array = Nothing
        Dim DomainUID As Integer
        Dim LineIds As Array = Nothing
        Dim MemberUID As Integer

        Dim aNode As New myNode
        aNode.ConMembersUIDS = New List(Of Integer)
        aNode.ConDomainsUIDs = New List(Of Integer)

        aNode.NodeUID = AxNodes.get_UID(aNodeId)
        Dim ppt As AxisVM.RPoint3d
        AxNodes.GetNodeCoord(aNodeId, ppt)

        aNode.NodeX = ppt.x
        aNode.NodeY = ppt.y
        aNode.NodeZ = ppt.z

        Dim errValue As Integer
        errValue = AxNodes.GetConnectedSurfaces(aNodeId, SurfaceIds)
        errValue = AxNodes.GetConnectedLines(aNodeId, LineIds)
        Dim DomainUIDAdded As Boolean
        Dim MemberUIDAdded As Boolean
        Dim index As Integer  'counter
        If Not SurfaceIds Is Nothing Then
            For index = 1 To UBound(SurfaceIds, 1)
                Dim currentSurfaceID As Integer = SurfaceIds(index)
                Dim surfaceUID As Integer = AxSurfaces.get_UID(currentSurfaceID)
                ' Surface UIDs are mapped to their domain, so several surfaces of one domain add
                ' that domain only once.
                DomainUID = Me.DomainUIDofSurfaceUID(surfaceUID)
                'check if DomainUID is already in DomainUIDList
                DomainUIDAdded = aNode.ConDomainsUIDs.Contains(DomainUID)
                If Not DomainUIDAdded Then
                    aNode.ConDomainsUIDs.Add(DomainUID)
                End If
            Next
            ' Line IDs are read only inside the SurfaceIds check, so a node with no connected
            ' surface gets no member UIDs.
            Dim maxi As Integer = UBound(LineIds, 1)

            For index = 1 To maxi
                Dim currentLineID As Integer = LineIds(index)
                Dim lineUID As Integer = AxLines.get_UID(currentLineID)
                MemberUID = MemberUIDofLineUID(lineUID)
                ' Lines with a MemberUID of 0 or less are not counted as members.
                If MemberUID > 0 Then
                    'If not added to ConnectedMembersList already then add it 
                    MemberUIDAdded = aNode.ConMembersUIDS.Contains(MemberUID)
                    If Not MemberUIDAdded Then
                        aNode.ConMembersUIDS.Add(MemberUID)
                    End If
                End If

            Next

        End If

        ' TryAdd keeps the first entry for a UID, so reading the same node again does not replace
        ' it.
        ListofNodes.TryAdd(aNode.NodeUID, aNode)
        ' Progress counts stored nodes, so 250 of 1000 gives 25. The division is done in Double
        ' and rounded when assigned to Integer.
        Dim PercentComplete As Integer = ListofNodes.Count / AxNodes.Count * 100

        If IsNothing(e) Then
            UpdateProgessBar(PercentComplete)
            ProgressBar1.PerformStep()
        Else
            If (bwReadInfo.CancellationPending = True) Then
                e.Cancel = True
            Else
                bwReadInfo.ReportProgress(PercentComplete)
            End If

        End If
    End Sub
End Class
