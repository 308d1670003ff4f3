' Reads AxisVM model data and prepares it for export: slab outlines, rectangles around loads at
' each height, and point loads at nodal supports. ReadDomainsContours collects each slab's contour
' lines and passes each domain's panel to ReorderPoints, which chains the segments end to start
' and removes them from that panel as it goes. GetConvexHullForSupports takes already built line
' and node loads and draws an axis-aligned rectangle for each distinct height.
' ReadNodalSupportReactions asks the shared AxResults.Forces object for reactions and adds
' optional self-weight and additional-weight entries. The rbAll switch, the Selected* index arrays
' and the ExpX/Y/ZDisplacement offsets are shared form state that every reader uses the same way.
Imports GeometRi

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Vorzeichenanpassung durch Verschiebungen des Koordinatensystems

    Public Function ReadDomainsContours() As List(Of LoadPanelParameterXML)
        ' Returns one panel per slab domain. Each panel holds that domain's contour segments with
        ' shifted coordinates, put into a connected order by ReorderPoints.
        Dim ReturnList As New List(Of LoadPanelParameterXML)
        Dim DomainsCount As Integer
        Dim ActDomain As AxisVM.AxisVMDomain

        Dim Pt1 As AxisVM.RPoint3d
        Dim Pt2 As AxisVM.RPoint3d
        ' Err.Erl reports the most recent numeric label reached before the error, so the numeric
        ' labels in the body show how far the loop got.
        On Error GoTo ErrorHandler

        ' The selection array is read as 1-based: its upper bound is used as the count and the
        ' loop starts at 1, so slot 0 is never read. For example, UBound = 3 processes
        ' SelectedDomains(1) to SelectedDomains(3).
        If rbAll.Checked Then
            DomainsCount = AxDomains.Count
        Else
            If Not (SelectedDomains Is Nothing) Then
                DomainsCount = UBound(SelectedDomains)
            Else
                DomainsCount = 0
            End If
        End If

1:      For n As Integer = 1 To DomainsCount
            Dim LineIds As New List(Of Integer)
2:
            Dim LayerAssign As Integer() = {1}
            Dim SetAssign As Integer() = {1}

3:          If rbAll.Checked Then   '1. Mögichkeit: Alle Flächen durchlaufen
4:              ActDomain = AxDomains(n)
            Else    'Selektion: Ausgewählte Flächen
45:             ActDomain = AxDomains(SelectedDomains(n))
            End If

            ' Non-slab domains add no panel, so the result can have fewer entries than
            ' DomainsCount.
            If ActDomain.IsSlab = False Then Continue For  'nur die Flächen behandeln, auf die StabLasten eingegeben werden können
            ' gemäß Konzept Composite die Definition von "StabLasten abschnittsweise" entfernt. Somit können nur noch Flächen Stablasten übernehmen

            'do not use getcontours
5:          Dim contours = ActDomain.ContourLines   'liefert alle Randlinien der Domain
6:          For n2 = 1 To UBound(contours)
                'nicht auf Treglage-Spirallinien Rücksicht nehmen, werden in Austria und den Niederlanden beispielsweise nicht exportiert
8:              LineIds.Add(contours(n2))
9:
            Next
            Debug.Print(LineIds.ToString)
11:         Dim tmpLoadPanel As New LoadPanelParameterXML
            tmpLoadPanel.LinesInfo = New List(Of MyLine3D)
            ' Each contour id is turned into a segment from the line's start node to its end node,
            ' in the order ContourLines returned them (from index 1), before any reordering.
            For i = 0 To LineIds.Count - 1
                Dim tmpLine As New MyLine3D
                tmpLine.P1 = New MyRPoint3d
                tmpLine.P2 = New MyRPoint3d

                Dim ActLine As AxisVM.AxisVMLine
                Dim NodeId1 As Integer
                Dim NodeId2 As Integer

12:             ActLine = AxLines(LineIds(i))
                If ActLine.GeomType = AxisVM.ELineGeomType.lgtStraightLine Then 'Linienart Gerade
                    tmpLine.LineType = MyELine3dType.StraightLine
                Else
                    tmpLine.LineType = MyELine3dType.StraightLine
                End If

14:             NodeId1 = ActLine.StartNode
15:             NodeId2 = ActLine.EndNode
16:             AxNodes.GetNodeCoord(NodeId1, Pt1)
                ' Both end points are read first, then each coordinate has the export displacement
                ' subtracted. For example, x = 12.0 with ExpXDisplacement = 2.0 becomes 10.0, so
                ' all exported geometry shares one shifted origin.
                AxNodes.GetNodeCoord(NodeId2, Pt2)
                'fill the output structure
17:             tmpLine.P1.x = (Pt1.x - ExpXDisplacement)
214:            tmpLine.P1.y = (Pt1.y - ExpYDisplacement)
                tmpLine.P1.z = (Pt1.z - ExpZDisplacement)

215:            tmpLine.P2.x = (Pt2.x - ExpXDisplacement)
216:            tmpLine.P2.y = (Pt2.y - ExpYDisplacement)
217:            tmpLine.P2.z = (Pt2.z - ExpZDisplacement)

22:             tmpLoadPanel.LinesInfo.Add(tmpLine)
            Next
            'for DAtenaustausch - reorder the points
25:         Dim ReorderedLoadPanel As LoadPanelParameterXML = ReorderPoints(tmpLoadPanel)
26:         ReturnList.Add(ReorderedLoadPanel)

            LineIds = Nothing
            tmpLoadPanel = Nothing
            ActDomain = Nothing
        Next
        Return ReturnList
ErrorHandler:
        ' Reached only on error, because the normal path returns above. After the message the
        ' function ends without a Return, so the caller gets Nothing rather than a partial list.
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)

    End Function

    ''' <summary>
    ''' Ermitteln aller rechteckigen Grenzflächen um Supports ('cone', bzw. 'Volumina' in denen Supports auftreten
    ''' </summary>
    Public Function GetConvexHullForSupports(lineLoads As List(Of LineLoadParameterXML), nodeLoads As List(Of NodeLoadParameterXML)) As List(Of LoadPanelParameterXML)
        ' Builds one rectangle per distinct height level. The levels come from the loads' z values
        ' rounded to two decimals, and each rectangle is the x/y bounding box of all load points
        ' at that level.
        Dim returnValue As New List(Of LoadPanelParameterXML)
        On Error GoTo ErrHandler

        Dim Levels As New List(Of Double)
        ' Levels come only from each line load's P1 and from node loads. A line's P2 is added to
        ' the point pool below but creates no level of its own, so it only counts when its rounded
        ' z matches some level.
        If lineLoads.Count > 0 Then
            Levels = lineLoads.Select(Function(l) Math.Round(l.LineGeo.P1.z, 2)).ToList()
        End If
        If nodeLoads.Count > 0 Then
            Levels.AddRange(nodeLoads.Select(Function(n) Math.Round(n.Node.z, 2)).ToList())
        End If

        Dim listOfPt1 As New List(Of MyRPoint3d)
        If lineLoads.Count > 0 Then
            listOfPt1.AddRange(lineLoads.Select(Function(l) l.LineGeo.P1).ToList())
            listOfPt1.AddRange(lineLoads.Select(Function(l) l.LineGeo.P2).ToList())
        End If
        If nodeLoads.Count > 0 Then
            listOfPt1.AddRange(nodeLoads.Select(Function(n) n.Node).ToList())
        End If

        ' Rounding before Distinct merges nearby heights: z = 3.004 and 2.996 both become 3.0 and
        ' give one panel. Distinct keeps first-occurrence order, so the panels follow the order of
        ' the input loads.
        Levels = Levels.Distinct().ToList()
1:      For i As Integer = 0 To Levels.Count - 1
            Dim Ebene = Levels(i)

            Dim pointsOnLevel As New List(Of MyRPoint3d)
            ' A point is matched when its z, rounded to two decimals, equals the level value.
            pointsOnLevel.AddRange(From pt In listOfPt1
                                   Where Math.Round(pt.z, 2) = Ebene)

            Dim newLoadPanel As New LoadPanelParameterXML

            ' Each level was taken from a point in the pool, so normally at least one point
            ' matches. If none does, the panel is still added below with LinesInfo left unset.
            If pointsOnLevel.Count > 0 Then
                ' Example: points (0,0), (4,1) and (2,3) give x from 0 to 4 and y from 0 to 3.
                Dim MaxX As Double = pointsOnLevel.Max(Function(x) x.x)
                Dim MinX As Double = pointsOnLevel.Min(Function(x) x.x)
                Dim MaxY As Double = pointsOnLevel.Max(Function(x) x.y)
                Dim MinY As Double = pointsOnLevel.Min(Function(x) x.y)

                'Convert the points into convexhullLines
                newLoadPanel.LinesInfo = New List(Of MyLine3D)
                ' The four edges run (MinX,MinY) → (MaxX,MinY) → (MaxX,MaxY) → (MinX,MaxY) and
                ' back, each ending where the next begins. Their z is the rounded level, not the
                ' points' own z. A level with a single point gives four zero-length edges.
                Dim tmpLine1 As New MyLine3D With {.P1 = New MyRPoint3d, .P2 = New MyRPoint3d}
12:             tmpLine1.LineType = MyELine3dType.StraightLine
                tmpLine1.P1.x = MinX
214:            tmpLine1.P1.y = MinY
                tmpLine1.P1.z = Ebene

215:            tmpLine1.P2.x = MaxX
216:            tmpLine1.P2.y = MinY
217:            tmpLine1.P2.z = Ebene

                Dim tmpLine2 As New MyLine3D With {.P1 = New MyRPoint3d, .P2 = New MyRPoint3d}
                tmpLine2.LineType = MyELine3dType.StraightLine
                tmpLine2.P1.x = MaxX
                tmpLine2.P1.y = MinY
                tmpLine2.P1.z = Ebene

                tmpLine2.P2.x = MaxX
                tmpLine2.P2.y = MaxY
                tmpLine2.P2.z = Ebene

                Dim tmpLine3 As New MyLine3D With {.P1 = New MyRPoint3d, .P2 = New MyRPoint3d}
                tmpLine3.LineType = MyELine3dType.StraightLine
                tmpLine3.P1.x = MaxX
                tmpLine3.P1.y = MaxY
                tmpLine3.P1.z = Ebene

                tmpLine3.P2.x = MinX
                tmpLine3.P2.y = MaxY
                tmpLine3.P2.z = Ebene

                Dim tmpLine4 As New MyLine3D With {.P1 = New MyRPoint3d, .P2 = New MyRPoint3d}
                tmpLine4.LineType = MyELine3dType.StraightLine
                tmpLine4.P1.x = MinX
                tmpLine4.P1.y = MaxY
                tmpLine4.P1.z = Ebene

                tmpLine4.P2.x = MinX
                tmpLine4.P2.y = MinY
                tmpLine4.P2.z = Ebene

                newLoadPanel.LinesInfo.Add(tmpLine1)
                newLoadPanel.LinesInfo.Add(tmpLine2)
                newLoadPanel.LinesInfo.Add(tmpLine3)
                newLoadPanel.LinesInfo.Add(tmpLine4)

                'fill the returnValue List
            End If
26:         returnValue.Add(newLoadPanel)
            ' Exactly one panel is added per level, so the result has as many entries as there are
            ' distinct levels, and an empty list when both inputs are empty.
            newLoadPanel = Nothing
        Next

        'dies sind die Rechteckswände um den Cone 
        Return returnValue
ErrHandler:
        ' On error the message is shown and the function returns Nothing.
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Builds a new panel whose segments form one connected chain. It starts with the first
    ''' segment, then keeps looking for an unused segment that touches the current end point,
    ''' flipping it when needed. Matched segments are removed from OldList.LinesInfo, so the
    ''' caller's panel is emptied as a side effect.
    ''' </summary>
    Public Function ReorderPoints(OldList As LoadPanelParameterXML) As LoadPanelParameterXML
1:      Dim ReorderedList As New LoadPanelParameterXML
        Try
            ReorderedList.LinesInfo = New List(Of MyLine3D)
2:          Dim OldCount As Integer = OldList.LinesInfo.Count
            Dim tmpLine As New MyLine3D
            ' An empty input fails at index 0. The Catch then shows a message, and the method
            ' returns a panel with an empty LinesInfo.
            tmpLine.LineType = OldList.LinesInfo(0).LineType
            tmpLine.P1 = OldList.LinesInfo(0).P1
            tmpLine.P2 = OldList.LinesInfo(0).P2
3:          ReorderedList.LinesInfo.Add(tmpLine)
5:          OldList.LinesInfo.RemoveAt(0)
4:          Dim ActPoint As MyRPoint3d = tmpLine.P2

6:          While ReorderedList.LinesInfo.Count <> OldCount
                ' Example: segments A(p0→p1), B(p2→p1), C(p2→p0). After A the end point is p1. No
                ' remaining segment starts at p1, but B ends there, so it is added flipped as
                ' p1→p2. C then starts at p2 and is added as is, which closes the chain with three
                ' segments.
                tmpLine = Nothing
                tmpLine = New MyLine3D
7:              Dim tmpLine2 As MyLine3D
8:              tmpLine2 = OldList.LinesInfo.Find(Function(x) ActPoint.IsSamePointAsP1(x))

9:              If tmpLine2 Is Nothing Then
10:                 tmpLine2 = OldList.LinesInfo.Find(Function(x) ActPoint.IsSamePointAsP2(x))
                    ' A segment is matched by its end only when no segment starts at the current
                    ' point. It is added with P1 and P2 swapped, and the walk continues from its
                    ' original P1. When several segments match, Find takes the first one in list
                    ' order.
                    If Not tmpLine2 Is Nothing Then
11:                     ActPoint = tmpLine2.P1
                        tmpLine.LineType = tmpLine2.LineType
                        tmpLine.P1 = tmpLine2.P2
                        tmpLine.P2 = tmpLine2.P1
                    End If
                Else
12:                 ActPoint = tmpLine2.P2
                    tmpLine.LineType = tmpLine2.LineType
                    tmpLine.P1 = tmpLine2.P1
                    tmpLine.P2 = tmpLine2.P2
                End If
13:             If Not tmpLine2 Is Nothing Then
14:                 ReorderedList.LinesInfo.Add(tmpLine)
15:                 OldList.LinesInfo.Remove(tmpLine2)
                Else
                    ' When no segment touches the current point, the walk stops. The result is
                    ' then shorter than the input, and the unmatched segments stay in OldList.
                    Exit While
                End If
            End While
        Catch ex As Exception
            MsgBox("Error: " & ex.Message & vbCrLf & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
17:     Return ReorderedList
    End Function

    ''' <summary>
    ''' Returns one reaction entry per checked load case or combination for each support, in
    ''' case-major order. These are followed, for each support, by a self-weight entry and an
    ''' additional-weight entry when those check boxes are set. All coordinates are shifted like the
    ''' contours.
    ''' </summary>
    Public Function ReadNodalSupportReactions() As List(Of NodeLoadParameterXML)
        Dim ReturnList As New List(Of NodeLoadParameterXML)
        Dim NodalSupportsCount As Integer

        Dim ActNodalSupport As AxisVM.AxisVMNodalSupport
        Dim NodeNumber As Integer

        Dim Pt As AxisVM.RPoint3d
        Dim Forces As AxisVM.AxisVMForces
        ' The result is only assigned at the end, so any error shows the handler's message and
        ' returns Nothing.
        On Error GoTo ErrorHandler

2:      Forces = AxResults.Forces
3:      If rbAll.Checked Then
            NodalSupportsCount = AxNodalSupports.Count
        Else
            If Not (SelectedNodalSupports Is Nothing) Then
                ' As with the domains, the selection array is read as 1-based, with its upper
                ' bound used as the count.
                NodalSupportsCount = UBound(SelectedNodalSupports)
            Else
                NodalSupportsCount = 0
            End If
        End If

        Dim Lastfall As String
        Dim NodalSupportIndex As Integer
5:      For Each TVSets1 As TreeNode In tvLoadCases.Nodes
6:          If TVSets1.Nodes.Count > 0 Then
7:              For Each TVSets As TreeNode In TVSets1.Nodes
8:                  If TVSets.Checked = True Then
9:                      For n = 1 To NodalSupportsCount
                            ' Only the second tree level is read: each checked child of a
                            ' top-level node is one case or combination, and it produces one entry
                            ' per support.
                            Dim newPoint As New NodeLoadParameterXML

                            If rbAll.Checked Then
                                NodalSupportIndex = n
                            Else
                                NodalSupportIndex = SelectedNodalSupports(n)
                            End If
4:                          ActNodalSupport = AxNodalSupports.Item(NodalSupportIndex)
                            Dim ForceValues As AxisVM.RNodalSupportForceValues

                            ' These settings are made on the shared Forces object before every
                            ' query: reaction component, linear static analysis, load level 1.
                            Forces.NodalSupportForceComponent = AxisVM.ENodalSupportForce.nsfReaction
                            Forces.AnalysisType = AxisVM.EAnalysisType.atLinearStatic
295:                        Forces.LoadLevelOrTimeStep = 1
                            ' The tree node's Tag holds the case or combination id. If neither
                            ' radio button is checked, no force query is made for this entry.
                            If rbNachLastfall.Checked = True Then
                                Forces.LoadCaseId = TVSets.Tag
10:                             Forces.NodalSupportForceByLoadCaseId(NodalSupportIndex, ForceValues, Lastfall)
                            ElseIf rbNachLastkomb.Checked = True Then
292:                            Forces.LoadCombinationId = TVSets.Tag
30:                             Forces.NodalSupportForceByLoadCombinationId(NodalSupportIndex, ForceValues, Lastfall)
                            End If
12:
13:                         If cbRz.Checked = True Then
                                ' Only the checked components are copied, with Rx/Ry/Rz going to
                                ' Fx/Fy/Fz and Rxx/Ryy/Rzz to Mx/My/Mz. Unchecked components keep
                                ' whatever value a new Load starts with.
                                newPoint.Load.Fz = ForceValues.Rz
                            End If
                            If cbRy.Checked = True Then
                                newPoint.Load.Fy = ForceValues.Ry
                            End If
                            If cbRx.Checked = True Then
                                newPoint.Load.Fx = ForceValues.Rx
                            End If
                            If cbRxx.Checked = True Then
                                newPoint.Load.Mx = ForceValues.Rxx
                            End If
                            If cbRyy.Checked = True Then
                                newPoint.Load.My = ForceValues.Ryy
                            End If
                            If cbRzz.Checked = True Then
                                newPoint.Load.Mz = ForceValues.Rzz
                            End If
14:
15:                         NodeNumber = ActNodalSupport.NodeId
16:                         AxNodes.GetNodeCoord(NodeNumber, Pt)
17:                         newPoint.Node.x = (Pt.x - ExpXDisplacement)
18:                         newPoint.Node.y = (Pt.y - ExpYDisplacement)
                            newPoint.Node.z = (Pt.z - ExpZDisplacement)

                            Dim Matrix3x3 As AxisVM.RMatrix3x3
                            ' The support's transformation matrix is fetched by the same index as
                            ' its reaction and stored on the entry in converted form.
                            AxNodalSupports.GetTrMatrix(NodalSupportIndex, Matrix3x3) 'consider the transformation matrix
                            newPoint.TrMatrix = ConvertoToMatrix3x3(Matrix3x3)

                            ' The case name is the tree node's display text, not the id used for
                            ' the query.
                            newPoint.LoadCaseName = TVSets.Text
                            newPoint.NodalLoadType = LoadType.ltReaction
                            newPoint.ExportType = EExportType.etLoadCase

19:                         ReturnList.Add(newPoint)
                            newPoint = Nothing
20:
                        Next
21:
                    End If
22:
                Next TVSets
23:
            End If
24:
        Next TVSets1

        ' Self-weight adds one entry per support, independent of how many cases are checked. Its
        ' case name comes from the combo box, not the tree.
        If cbEigengewichtP.Checked Then
            For n = 1 To NodalSupportsCount
                Dim newPoint As New NodeLoadParameterXML

                If rbAll.Checked Then
                    NodalSupportIndex = n
                Else
                    NodalSupportIndex = SelectedNodalSupports(n)
                End If
421:            ActNodalSupport = AxNodalSupports.Item(NodalSupportIndex)
                Forces.NodalSupportForceComponent = AxisVM.ENodalSupportForce.nsfReaction
                Forces.AnalysisType = AxisVM.EAnalysisType.atLinearStatic
2905:           Forces.LoadLevelOrTimeStep = 1
                Forces.LoadCaseId = 0
                ' If the selected item equals the localized "new load case" resource text, the
                ' name typed in the text box is used instead. Having no selection (SelectedIndex =
                ' -1) raises an error and runs the handler.
                If cbbEigengewichtP.Items(cbbEigengewichtP.SelectedIndex) = My.Resources.ResourceManager.GetString("str_neuerlastfall" & ResourceEnding) Then
102:                newPoint.LoadCaseName = tbEigengewichtPLoadCase.Text
                Else
                    newPoint.LoadCaseName = cbbEigengewichtP.Items(cbbEigengewichtP.SelectedIndex)
                End If
                newPoint.LoadGroupName = ""
                Dim EigengewichtP As Double = 0#
                Dim ElementCount As Long

                Dim StiffCalcParams As AxisVM.RNodalSupportStiffParams      'stiffnesscalcparams
                Dim CrossSecId As Integer   'crosssesctionid
                Dim MatID As Integer    'MaterialID
                Dim thickness As Double 'Thickness
                ' A self-weight value is computed only if the support has stiffness calculation
                ' parameters with at least one element. It uses the bottom side's cross section,
                ' material and height; otherwise Fz stays 0.
                If AxNodalSupports.get_HaveStiffnessCalcParams(NodalSupportIndex) = AxisVM.ELongBoolean.lbTrue Then
                    ElementCount = ActNodalSupport.GetStiffnessCalcParams(StiffCalcParams)
                    If ElementCount > 0 Then 'the parameters have to be evaluated
                        CrossSecId = StiffCalcParams.Bottom.CrossSectionID
                        MatID = StiffCalcParams.Bottom.CalcParams.MaterialId
                        thickness = StiffCalcParams.Bottom.CalcParams.Height
                        ' ReadSelfWeightP's result is stored as Fz without a sign change, unlike
                        ' the additional weight below.
                        EigengewichtP = ReadSelfWeightP(CrossSecId, MatID, thickness)
                    End If
                End If
130:            newPoint.Load.Fz = EigengewichtP
                newPoint.NodalLoadType = LoadType.ltSelfweight
105:            NodeNumber = ActNodalSupport.NodeId
106:            AxNodes.GetNodeCoord(NodeNumber, Pt)
107:            newPoint.Node.x = (Pt.x - ExpXDisplacement)
108:            newPoint.Node.y = (Pt.y - ExpYDisplacement)
                newPoint.Node.z = (Pt.z - ExpZDisplacement)
                newPoint.ExportType = EExportType.etLoadCase
109:            ReturnList.Add(newPoint)
                newPoint = Nothing
200:
            Next
        End If

        ' Additional weight adds one entry per support, with the same value for every support,
        ' taken from the text box.
        If cbZusatzPoint.Checked Then
            For n = 1 To NodalSupportsCount
                Dim newPoint As New NodeLoadParameterXML

                If rbAll.Checked Then
                    NodalSupportIndex = n
                Else
                    NodalSupportIndex = SelectedNodalSupports(n)
                End If
415:            ActNodalSupport = AxNodalSupports.Item(NodalSupportIndex)
                Forces.NodalSupportForceComponent = AxisVM.ENodalSupportForce.nsfReaction
                Forces.AnalysisType = AxisVM.EAnalysisType.atLinearStatic
29005:          Forces.LoadLevelOrTimeStep = 1
                Forces.LoadCaseId = 0
                If cbbZusatzPoint.Items(cbbZusatzPoint.SelectedIndex) = My.Resources.ResourceManager.GetString("str_neuerlastfall" & ResourceEnding) Then
1002:               newPoint.LoadCaseName = tbZusatzPLoadCase.Text
                Else
                    newPoint.LoadCaseName = cbbZusatzPoint.Items(cbbZusatzPoint.SelectedIndex)
                End If
                newPoint.LoadGroupName = ""
                Dim EigengewichtP As Double = 0#
                ' Fz is the entered value downwards, as for the walls; for example, 12.5 gives
                ' Fz = -12.5. CDbl parses with the current culture, and text that is not a
                ' number raises an error and runs the handler.
                EigengewichtP = -CDbl(tbZusatzPoint.Text)
1003:           newPoint.Load.Fz = EigengewichtP
                newPoint.NodalLoadType = LoadType.ltAdditionalWeight
1004:
1005:           NodeNumber = ActNodalSupport.NodeId
1006:           AxNodes.GetNodeCoord(NodeNumber, Pt)
1007:           newPoint.Node.x = (Pt.x - ExpXDisplacement)
1008:           newPoint.Node.y = (Pt.y - ExpYDisplacement)
                newPoint.Node.z = (Pt.z - ExpZDisplacement)
                newPoint.ExportType = EExportType.etLoadCase
1009:           ReturnList.Add(newPoint)
                newPoint = Nothing
2000:
            Next
        End If

46:     ReadNodalSupportReactions = ReturnList
        ActNodalSupport = Nothing
        Forces = Nothing
        ' Exit Function keeps the normal path from falling into the handler.
        Exit Function
ErrorHandler:
        ' The message includes the label from Err.Erl and the method name so the failing step can
        ' be found.
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Copies the nine entries of a MyMatrix3x3 into a GeometRi Matrix3d, with entry aij going to
    ''' row i-1 and column j-1. For example, a23 is stored at (1, 2).
    ''' </summary>
    Public Function ConvertToMatrix3d(mymatrix As MyMatrix3x3) As GeometRi.Matrix3d
        Dim returnvalue As New GeometRi.Matrix3d
        returnvalue(0, 0) = mymatrix.a11
        returnvalue(0, 1) = mymatrix.a12
        returnvalue(0, 2) = mymatrix.a13

        returnvalue(1, 0) = mymatrix.a21
        returnvalue(1, 1) = mymatrix.a22
        returnvalue(1, 2) = mymatrix.a23

        returnvalue(2, 0) = mymatrix.a31
        returnvalue(2, 1) = mymatrix.a32
        returnvalue(2, 2) = mymatrix.a33

        Return returnvalue
    End Function
End Class
