''' <summary>
''' Collects calculated reinforcement results from the open AxisVM model into
''' DomainstoDesign(DomainListIndex).NodesInfo, as MeshNodeInfo entries keyed by a rounded location.
''' ReadAllMeshResults walks every domain and mesh surface. For each surface it gathers one
''' RReinforcements record per result case, then reads the four reinforcement values at each corner,
''' each edge midpoint and the centre. CombineAllCritical merges four single-component critical
''' results into one record for that loop, and RoundCoord gives every stored location three
''' decimals. All methods work on module-level state such as the AxisVM objects, DomainstoDesign,
''' DomainListIndex, BolAbbrechen and bs, which the caller has to prepare.
''' </summary>
Module AxisVMInputData

    ''' <summary>
    ''' Each location's Results list has the same order: load cases, then load combinations, then
    ''' envelopes that have results, then one merged critical record per valid combination type.
    ''' Index k in Results therefore names the same result case for every node of a surface. If
    ''' BolAbbrechen is set, the method stops at the next domain or surface check and runs
    ''' DoInErrorHandler. Nodes added before that point stay in NodesInfo.
    ''' </summary>
    Public Sub ReadAllMeshResults()
        ' Lets pending window messages run before the long read starts, so the UI stays
        ' responsive.
        Application.DoEvents()

        Dim nodeInfo As MeshNodeInfo
        Dim i As Integer
        Dim sMessage As String

        Dim axSurface As AxisVM.AxisVMSurface

        Dim iArr(), iInd() As Integer
        Dim vArr As Array
        Dim vInd As Array
        Dim iSurface As Integer


        For i = 0 To DomainstoDesign(DomainListIndex).DomainsfromAxisVM.Count - 1
            Application.DoEvents()
            ' The abort flag is checked once per domain here and again once per surface below.
            If BolAbbrechen = True Then
                GoTo AbortIngenieurbauwerke
            End If
            ' vInd becomes a one-element Integer array whose lower bound is 1, so its only slot is
            ' vInd(1). It serves as the id list for GetAllCoordinatesOfSurfaces_vb, which is
            ' called for one surface at a time.
            iArr = {1}
            iInd = {1}
            vInd = Array.CreateInstance(GetType(Integer), iArr, iInd)

            ' read the surface ids of the current domain
            vArr = CType(DomainstoDesign(DomainListIndex).DomainsfromAxisVM.Item(i), AxisVM.IAxisVMDomain).MeshSurfaceIds

            ' The loop reads MeshSurfaceIds from index 1 up to UBound, treating the returned array
            ' as 1-based.
            For iSurface = 1 To UBound(vArr)

                ' read the reinforcement tables for the current surface
                Dim AxCalculatedReinforcementbyLC As New List(Of AxisVM.RReinforcements)
                If BolAbbrechen = True Then
                    GoTo AbortIngenieurbauwerke
                End If
                ' read the reinforcement tables for the current surface
                Dim Window As AxisVM.AxisVMWindow
                Window = AxModel.Windows(1)


                ' Load case ids run from 1 to Count. Each call fills rReinforcements with this
                ' surface's linear static result for that case, and exactly one list entry is
                ' appended per id.
                For myIndex As Integer = 1 To AxLoadCases.Count
                    Dim rReinforcements As AxisVM.RReinforcements
                    AxCalculatedReinforcement.GetCalculatedReinforcementsByLoadCaseId(vArr(iSurface), myIndex, 1, AxisVM.EAnalysisType.atLinearStatic, rReinforcements, sMessage)
                    AxCalculatedReinforcementbyLC.Add(rReinforcements)
                Next


                ' Load combination results are appended after all load cases, one entry per
                ' combination id, so their positions start at AxLoadCases.Count.
                For myIndex As Integer = 1 To AxLoadCombinations.Count
                    Dim rReinforcements As AxisVM.RReinforcements
                    AxCalculatedReinforcement.GetCalculatedReinforcementsByLoadCombinationId(vArr(iSurface), myIndex, 1, AxisVM.EAnalysisType.atLinearStatic, rReinforcements, sMessage)
                    AxCalculatedReinforcementbyLC.Add(rReinforcements)
                Next

                ' An envelope is read only if its analysis type has at least one result case. The
                ' number of envelope entries can therefore be smaller than AxEnvelopes.Count. For
                ' example, three envelopes where one type has zero result cases add two entries.
                For myIndex As Integer = 1 To AxEnvelopes.Count
                    Dim rReinforcements As AxisVM.RReinforcements
                    ' The envelope to read is chosen through properties on the shared
                    ' AxCalculatedReinforcement object, so these two assignments must come before
                    ' GetEnvelopeCalculatedReinforcements.
                    AxCalculatedReinforcement.EnvelopeUID = AxEnvelopes.get_EnvelopeUID(myIndex)
                    AxCalculatedReinforcement.AnalysisType = AxEnvelopes.get_AnalysisType(myIndex)
                    If AxResults.get_ResultCaseCount(AxEnvelopes.get_AnalysisType(myIndex)) > 0 Then
                        AxCalculatedReinforcement.GetEnvelopeCalculatedReinforcements(vArr(iSurface), AxEnvelopes.get_AnalysisType(myIndex), rReinforcements, sMessage)

                        AxCalculatedReinforcementbyLC.Add(rReinforcements)
                    End If
                Next

                ' Critical-combination records are added only when the model has load groups, so
                ' without them the Results lists end after the envelope entries.
                If AxLoadGroups.Count > 0 Then
                    Dim Combinationtypes As Array
                    AxLoadCombinations.GetValidCombinationTypes(Combinationtypes)

                    For Each enumerationtypeItem As AxisVM.ECombinationType In Combinationtypes

                        ' Each call below asks for the combination that governs one component:
                        ' rAstx into Xt, rAsbx into Xb, rAsty into Yt and rAsby into Yb.
                        ' CombineAllCritical depends on exactly this pairing.
                        Dim rvCritFactorsElementXt, rvCritFactorsElementXb, rvCritFactorsElementYt, rvCritFactorsElementYb As AxisVM.RReinforcements

                        AxCalculatedReinforcement.GetCriticalCalculatedReinforcements(vArr(iSurface), enumerationtypeItem, AxisVM.EAnalysisType.atLinearStatic, AxisVM.EReinforcement.rAstx, rvCritFactorsElementXt, sMessage)
                        AxCalculatedReinforcement.GetCriticalCalculatedReinforcements(vArr(iSurface), enumerationtypeItem, AxisVM.EAnalysisType.atLinearStatic, AxisVM.EReinforcement.rAsbx, rvCritFactorsElementXb, sMessage)
                        AxCalculatedReinforcement.GetCriticalCalculatedReinforcements(vArr(iSurface), enumerationtypeItem, AxisVM.EAnalysisType.atLinearStatic, AxisVM.EReinforcement.rAsty, rvCritFactorsElementYt, sMessage)
                        AxCalculatedReinforcement.GetCriticalCalculatedReinforcements(vArr(iSurface), enumerationtypeItem, AxisVM.EAnalysisType.atLinearStatic, AxisVM.EReinforcement.rAsby, rvCritFactorsElementYb, sMessage)

                        Dim CombinedCriticalCombis As AxisVM.RReinforcements
                        ' Merges the four component-wise critical results into one record, so each
                        ' combination type adds a single entry rather than four.
                        CombinedCriticalCombis = CombineAllCritical(rvCritFactorsElementXt, rvCritFactorsElementXb, rvCritFactorsElementYt, rvCritFactorsElementYb)
                        AxCalculatedReinforcementbyLC.Add(CombinedCriticalCombis)
                    Next
                End If

                ' store the surface id
                vInd(1) = vArr(iSurface)
                ' read surface object
                axSurface = AxSurfaces(vArr(iSurface))

                ' get surface geometry
                Dim aryElementreinf As Array = Nothing


                ' Returns coordinates only for the id in vInd(1), and the single result is then
                ' read at index 1.
                AxSurfaces.GetAllCoordinatesOfSurfaces_vb(vInd, aryElementreinf)
                Dim Elementreinf As AxisVM.RSurfaceCoordinates = aryElementreinf(1)
                Dim p1 As AxisVM.RPoint3d = Elementreinf.pContourPoint1
                Dim p2 As AxisVM.RPoint3d = Elementreinf.pContourPoint2
                Dim p3 As AxisVM.RPoint3d = Elementreinf.pContourPoint3
                Dim p4 As AxisVM.RPoint3d = Elementreinf.pContourPoint4

                Dim pm1 As AxisVM.RPoint3d = Elementreinf.pContourLineMidPoint1
                Dim pm2 As AxisVM.RPoint3d = Elementreinf.pContourLineMidPoint2
                Dim pm3 As AxisVM.RPoint3d = Elementreinf.pContourLineMidPoint3
                Dim pm4 As AxisVM.RPoint3d = Elementreinf.pContourLineMidPoint4

                Dim pc As AxisVM.RPoint3d

                ' A triangle's centre is the average of its three corners. A quadrilateral's
                ' centre is the middle of the bounding box of its four corners. For example,
                ' corners (0,0), (2,0), (2,1), (0,1) give pc = (1, 0.5). For a skewed
                ' quadrilateral this box centre can differ from the corner average.
                If axSurface.PointCount = 3 Then
                    pc.x = (p1.x + p2.x + p3.x) / 3
                    pc.y = (p1.y + p2.y + p3.y) / 3
                    pc.z = (p1.z + p2.z + p3.z) / 3
                Else
                    Dim max As Double = System.Math.Max(System.Math.Max(p1.x, p2.x), System.Math.Max(p3.x, p4.x))
                    Dim min As Double = System.Math.Min(System.Math.Min(p1.x, p2.x), System.Math.Min(p3.x, p4.x))
                    pc.x = (max + min) / 2.0

                    max = System.Math.Max(System.Math.Max(p1.y, p2.y), System.Math.Max(p3.y, p4.y))
                    min = System.Math.Min(System.Math.Min(p1.y, p2.y), System.Math.Min(p3.y, p4.y))
                    pc.y = (max + min) / 2.0

                    max = System.Math.Max(System.Math.Max(p1.z, p2.z), System.Math.Max(p3.z, p4.z))
                    min = System.Math.Min(System.Math.Min(p1.z, p2.z), System.Math.Min(p3.z, p4.z))
                    pc.z = (max + min) / 2.0
                End If


                ' Every location repeats the same pattern: a new MeshNodeInfo, one ReinfResults
                ' per entry of AxCalculatedReinforcementbyLC in list order, a rounded coordinate,
                ' and an add when NodesInfo does not already contain the node.
                nodeInfo = New MeshNodeInfo()
                nodeInfo.Results = New List(Of ReinfResults)

                For Each rvResults As AxisVM.RReinforcements In AxCalculatedReinforcementbyLC
                    Dim LCResult As New ReinfResults
                    Application.DoEvents()

                    ' axt, axb, ayt and ayb take Astx, Asbx, Asty and Asby from the result at the
                    ' first edge midpoint, which matches the coordinate pm1 used below.
                    LCResult.axt = rvResults.rvContourLineMidPoint1.Astx
                    LCResult.axb = rvResults.rvContourLineMidPoint1.Asbx
                    LCResult.ayt = rvResults.rvContourLineMidPoint1.Asty
                    LCResult.ayb = rvResults.rvContourLineMidPoint1.Asby
                    nodeInfo.Results.Add(LCResult)
                Next
                ' Rounding to three decimals makes a location that is reached again from a
                ' neighbouring surface get identical coordinate values.
                nodeInfo.Coord = RoundCoord(pm1)

                ' Contains decides duplicates by MeshNodeInfo's equality, so whether a shared
                ' corner is stored once depends on how that type compares entries.
                If (Not DomainstoDesign(DomainListIndex).NodesInfo.Contains(nodeInfo)) Then
                    DomainstoDesign(DomainListIndex).NodesInfo.Add(nodeInfo)
                End If

                ' Locations are stored in this sequence: midpoint 1, corner 1, midpoint 2, corner
                ' 2, midpoint 3, corner 3 and centre, then midpoint 4 and corner 4 for four-point
                ' surfaces only.
                nodeInfo = New MeshNodeInfo()
                nodeInfo.Results = New List(Of ReinfResults)

                For Each rvResults As AxisVM.RReinforcements In AxCalculatedReinforcementbyLC
                    Dim LCResult As New ReinfResults
                    Application.DoEvents()
                    LCResult.axt = rvResults.rvContourPoint1.Astx
                    LCResult.axb = rvResults.rvContourPoint1.Asbx
                    LCResult.ayt = rvResults.rvContourPoint1.Asty
                    LCResult.ayb = rvResults.rvContourPoint1.Asby
                    nodeInfo.Results.Add(LCResult)
                Next
                ' The corner values read from rvContourPoint1 must stay paired with the coordinate
                ' p1 taken from the same surface record.
                nodeInfo.Coord = RoundCoord(p1)
                If (Not DomainstoDesign(DomainListIndex).NodesInfo.Contains(nodeInfo)) Then
                    DomainstoDesign(DomainListIndex).NodesInfo.Add(nodeInfo)
                End If
                '--------------------------------------------------------

                nodeInfo = New MeshNodeInfo()
                nodeInfo.Results = New List(Of ReinfResults)
                For Each rvResults As AxisVM.RReinforcements In AxCalculatedReinforcementbyLC
                    Dim LCResult As New ReinfResults
                    LCResult.axt = rvResults.rvContourLineMidPoint2.Astx
                    LCResult.axb = rvResults.rvContourLineMidPoint2.Asbx
                    LCResult.ayt = rvResults.rvContourLineMidPoint2.Asty
                    LCResult.ayb = rvResults.rvContourLineMidPoint2.Asby
                    nodeInfo.Results.Add(LCResult)
                Next
                nodeInfo.Coord = RoundCoord(pm2)
                If (Not DomainstoDesign(DomainListIndex).NodesInfo.Contains(nodeInfo)) Then
                    DomainstoDesign(DomainListIndex).NodesInfo.Add(nodeInfo)
                End If
                '--------------------------------------------------------
                nodeInfo = New MeshNodeInfo()
                nodeInfo.Results = New List(Of ReinfResults)
                For Each rvResults As AxisVM.RReinforcements In AxCalculatedReinforcementbyLC
                    Dim LCResult As New ReinfResults
                    LCResult.axt = rvResults.rvContourPoint2.Astx
                    LCResult.axb = rvResults.rvContourPoint2.Asbx
                    LCResult.ayt = rvResults.rvContourPoint2.Asty
                    LCResult.ayb = rvResults.rvContourPoint2.Asby
                    nodeInfo.Results.Add(LCResult)
                Next
                nodeInfo.Coord = RoundCoord(p2)
                If (Not DomainstoDesign(DomainListIndex).NodesInfo.Contains(nodeInfo)) Then
                    DomainstoDesign(DomainListIndex).NodesInfo.Add(nodeInfo)
                End If
                '----------------------------------------------------

                nodeInfo = New MeshNodeInfo()
                nodeInfo.Results = New List(Of ReinfResults)
                For Each rvResults As AxisVM.RReinforcements In AxCalculatedReinforcementbyLC
                    Dim LCResult As New ReinfResults
                    LCResult.axt = rvResults.rvContourLineMidPoint3.Astx
                    LCResult.axb = rvResults.rvContourLineMidPoint3.Asbx
                    LCResult.ayt = rvResults.rvContourLineMidPoint3.Asty
                    LCResult.ayb = rvResults.rvContourLineMidPoint3.Asby
                    nodeInfo.Results.Add(LCResult)
                Next
                nodeInfo.Coord = RoundCoord(pm3)
                If (Not DomainstoDesign(DomainListIndex).NodesInfo.Contains(nodeInfo)) Then
                    DomainstoDesign(DomainListIndex).NodesInfo.Add(nodeInfo)
                End If
                '--------------------------------------------------------

                nodeInfo = New MeshNodeInfo()
                nodeInfo.Results = New List(Of ReinfResults)
                'Store results
                For Each rvResults As AxisVM.RReinforcements In AxCalculatedReinforcementbyLC
                    Dim LCResult As New ReinfResults
                    LCResult.axt = rvResults.rvContourPoint3.Astx
                    LCResult.axb = rvResults.rvContourPoint3.Asbx
                    LCResult.ayt = rvResults.rvContourPoint3.Asty
                    LCResult.ayb = rvResults.rvContourPoint3.Asby
                    nodeInfo.Results.Add(LCResult)
                Next
                nodeInfo.Coord = RoundCoord(p3)
                If (Not DomainstoDesign(DomainListIndex).NodesInfo.Contains(nodeInfo)) Then
                    DomainstoDesign(DomainListIndex).NodesInfo.Add(nodeInfo)
                End If
                '----------------------------------------------------
                nodeInfo = New MeshNodeInfo()
                nodeInfo.Results = New List(Of ReinfResults)
                For Each rvResults As AxisVM.RReinforcements In AxCalculatedReinforcementbyLC
                    Dim LCResult As New ReinfResults
                    ' The centre values come from AxisVM's rvCenterPoint, but the coordinate
                    ' stored with them is pc computed above, not a point returned by AxisVM.
                    LCResult.axt = rvResults.rvCenterPoint.Astx
                    LCResult.axb = rvResults.rvCenterPoint.Asbx
                    LCResult.ayt = rvResults.rvCenterPoint.Asty
                    LCResult.ayb = rvResults.rvCenterPoint.Asby

                    nodeInfo.Results.Add(LCResult)
                Next
                nodeInfo.Coord = RoundCoord(pc)
                If (Not DomainstoDesign(DomainListIndex).NodesInfo.Contains(nodeInfo)) Then
                    DomainstoDesign(DomainListIndex).NodesInfo.Add(nodeInfo)
                End If


                ' Only four-point surfaces have a fourth edge midpoint and a fourth corner, so
                ' triangles stop after the centre.
                If axSurface.PointCount = 4 Then
                    nodeInfo = New MeshNodeInfo()
                    nodeInfo.Results = New List(Of ReinfResults)
                    For Each rvResults As AxisVM.RReinforcements In AxCalculatedReinforcementbyLC
                        Dim LCResult As New ReinfResults
                        LCResult.axt = rvResults.rvContourLineMidPoint4.Astx
                        LCResult.axb = rvResults.rvContourLineMidPoint4.Asbx
                        LCResult.ayt = rvResults.rvContourLineMidPoint4.Asty
                        LCResult.ayb = rvResults.rvContourLineMidPoint4.Asby
                        nodeInfo.Results.Add(LCResult)
                    Next
                    nodeInfo.Coord = RoundCoord(pm4)
                    If (Not DomainstoDesign(DomainListIndex).NodesInfo.Contains(nodeInfo)) Then
                        DomainstoDesign(DomainListIndex).NodesInfo.Add(nodeInfo)
                    End If
                    '----------------------------------------------------

                    nodeInfo = New MeshNodeInfo()
                    nodeInfo.Results = New List(Of ReinfResults)
                    'Store results
                    For Each rvResults As AxisVM.RReinforcements In AxCalculatedReinforcementbyLC
                        Dim LCResult As New ReinfResults
                        LCResult.axt = rvResults.rvContourPoint4.Astx
                        LCResult.axb = rvResults.rvContourPoint4.Asbx
                        LCResult.ayt = rvResults.rvContourPoint4.Asty
                        LCResult.ayb = rvResults.rvContourPoint4.Asby
                        nodeInfo.Results.Add(LCResult)
                    Next
                    nodeInfo.Coord = RoundCoord(p4)
                    If (Not DomainstoDesign(DomainListIndex).NodesInfo.Contains(nodeInfo)) Then
                        DomainstoDesign(DomainListIndex).NodesInfo.Add(nodeInfo)
                    End If
                    '----------------------------------------------------

                End If

            Next iSurface

            ' vArr is cleared before the next domain reloads its own surface ids.
            vArr = Nothing
        Next

        ' Exit Sub keeps the normal path from falling through into the abort label.
        Exit Sub
AbortIngenieurbauwerke:
        ' Reached only through the GoTo jumps taken when BolAbbrechen is True.
        DoInErrorHandler()


    End Sub

    ''' <summary>
    ''' Returns the ID of the first column in the current domain whose x and y both lie within bs/2
    ''' of the node, which is a square of side bs centred on the column. z is ignored, and -1 means
    ''' no column matched.
    ''' </summary>
    Public Function CheckIfNodeClosetoColumn(NodetoCheck As AxisVM.RPoint3d) As Integer
        For Each column As ColInfo In DomainstoDesign(DomainListIndex).ColumnsCoord
            ' Example: with bs = 0.4 and a column at (1, 1), the node (1.15, 0.9) has offsets 0.15
            ' and 0.1. Both are at most 0.2, so that column's ID is returned.
            If Math.Abs(column.ColCoord.x - NodetoCheck.x) <= bs / 2 And Math.Abs(column.ColCoord.y - NodetoCheck.y) <= bs / 2 Then
                Return column.ID
            End If
        Next
        ' -1 is the not-found result, which covers an empty ColumnsCoord list too.
        Return -1
    End Function

    ' functions to combine all result into one

    Public Function CombineAllCriticalArray(xt() As AxisVM.RReinforcements, xb() As AxisVM.RReinforcements, yt() As AxisVM.RReinforcements, yb() As AxisVM.RReinforcements) As Array

        ' ReinfValues refers to the same array object as xt, so the merged values are written into
        ' xt's elements, and xt's own fields are the starting point for each merge.
        Dim ReinfValues As Array
        ReinfValues = xt
        ' The loop bounds come from xt alone, so any array base works as long as all four arrays
        ' share it.
        For i As Integer = LBound(xt) To UBound(xt)
            ReinfValues(i) = xt(i)
            ' Each component is taken from the critical result requested for that component: Asbx
            ' from xb, Asby from yb, Astx from xt and Asty from yt.
            ReinfValues(i).rvContourLineMidPoint1.Asbx = xb(i).rvContourLineMidPoint1.Asbx
            ReinfValues(i).rvContourLineMidPoint1.Asby = yb(i).rvContourLineMidPoint1.Asby
            ReinfValues(i).rvContourLineMidPoint1.Astx = xt(i).rvContourLineMidPoint1.Astx
            ReinfValues(i).rvContourLineMidPoint1.Asty = yt(i).rvContourLineMidPoint1.Asty

            ReinfValues(i).rvContourLineMidPoint2.Asbx = xb(i).rvContourLineMidPoint2.Asbx
            ReinfValues(i).rvContourLineMidPoint2.Asby = yb(i).rvContourLineMidPoint2.Asby
            ReinfValues(i).rvContourLineMidPoint2.Astx = xt(i).rvContourLineMidPoint2.Astx
            ReinfValues(i).rvContourLineMidPoint2.Asty = yt(i).rvContourLineMidPoint2.Asty

            ReinfValues(i).rvContourLineMidPoint3.Asbx = xb(i).rvContourLineMidPoint3.Asbx
            ReinfValues(i).rvContourLineMidPoint3.Asby = yb(i).rvContourLineMidPoint3.Asby
            ReinfValues(i).rvContourLineMidPoint3.Astx = xt(i).rvContourLineMidPoint3.Astx
            ReinfValues(i).rvContourLineMidPoint3.Asty = yt(i).rvContourLineMidPoint3.Asty

            ' The fourth midpoint and corner are merged only when xt's element reports four
            ' contour points, leaving them as in xt for triangles.
            If ReinfValues(i).ContourPointCount = 4 Then
                ReinfValues(i).rvContourLineMidPoint4.Asbx = xb(i).rvContourLineMidPoint4.Asbx
                ReinfValues(i).rvContourLineMidPoint4.Asby = yb(i).rvContourLineMidPoint4.Asby
                ReinfValues(i).rvContourLineMidPoint4.Astx = xt(i).rvContourLineMidPoint4.Astx
                ReinfValues(i).rvContourLineMidPoint4.Asty = yt(i).rvContourLineMidPoint4.Asty
            End If


            ReinfValues(i).rvContourPoint1.Asbx = xb(i).rvContourPoint1.Asbx
            ReinfValues(i).rvContourPoint1.Asby = yb(i).rvContourPoint1.Asby
            ReinfValues(i).rvContourPoint1.Astx = xt(i).rvContourPoint1.Astx
            ReinfValues(i).rvContourPoint1.Asty = yt(i).rvContourPoint1.Asty

            ReinfValues(i).rvContourPoint2.Asbx = xb(i).rvContourPoint2.Asbx
            ReinfValues(i).rvContourPoint2.Asby = yb(i).rvContourPoint2.Asby
            ReinfValues(i).rvContourPoint2.Astx = xt(i).rvContourPoint2.Astx
            ReinfValues(i).rvContourPoint2.Asty = yt(i).rvContourPoint2.Asty

            ReinfValues(i).rvContourPoint3.Asbx = xb(i).rvContourPoint3.Asbx
            ReinfValues(i).rvContourPoint3.Asby = yb(i).rvContourPoint3.Asby
            ReinfValues(i).rvContourPoint3.Astx = xt(i).rvContourPoint3.Astx
            ReinfValues(i).rvContourPoint3.Asty = yt(i).rvContourPoint3.Asty

            If ReinfValues(i).ContourPointCount = 4 Then
                ReinfValues(i).rvContourPoint4.Asbx = xb(i).rvContourPoint4.Asbx
                ReinfValues(i).rvContourPoint4.Asby = yb(i).rvContourPoint4.Asby
                ReinfValues(i).rvContourPoint4.Astx = xt(i).rvContourPoint4.Astx
                ReinfValues(i).rvContourPoint4.Asty = yt(i).rvContourPoint4.Asty
            End If


            ReinfValues(i).rvCenterPoint.Asbx = xb(i).rvCenterPoint.Asbx
            ReinfValues(i).rvCenterPoint.Asby = yb(i).rvCenterPoint.Asby
            ReinfValues(i).rvCenterPoint.Astx = xt(i).rvCenterPoint.Astx
            ReinfValues(i).rvCenterPoint.Asty = yt(i).rvCenterPoint.Asty


        Next i

        Return ReinfValues

    End Function
    ''' <summary>
    ''' Builds one record from four critical results: each of Astx, Asbx, Asty and Asby is taken
    ''' from the result computed for that component, at every corner, edge midpoint and the centre.
    ''' ReadAllMeshResults passes the rAstx, rAsbx, rAsty and rAsby results in that order.
    ''' </summary>
    Public Function CombineAllCritical(xt As AxisVM.RReinforcements, xb As AxisVM.RReinforcements, yt As AxisVM.RReinforcements, yb As AxisVM.RReinforcements) As AxisVM.RReinforcements

        Dim ReinfValues As AxisVM.RReinforcements
        ' Starting from xt means every field not overwritten below, such as ContourPointCount and
        ' the point data for the fourth position of triangles, keeps xt's value. The Astx
        ' assignments only restate xt's own values.
        ReinfValues = xt

        ReinfValues.rvContourLineMidPoint1.Asbx = xb.rvContourLineMidPoint1.Asbx
        ReinfValues.rvContourLineMidPoint1.Asby = yb.rvContourLineMidPoint1.Asby
        ReinfValues.rvContourLineMidPoint1.Astx = xt.rvContourLineMidPoint1.Astx
        ReinfValues.rvContourLineMidPoint1.Asty = yt.rvContourLineMidPoint1.Asty

        ReinfValues.rvContourLineMidPoint2.Asbx = xb.rvContourLineMidPoint2.Asbx
        ReinfValues.rvContourLineMidPoint2.Asby = yb.rvContourLineMidPoint2.Asby
        ReinfValues.rvContourLineMidPoint2.Astx = xt.rvContourLineMidPoint2.Astx
        ReinfValues.rvContourLineMidPoint2.Asty = yt.rvContourLineMidPoint2.Asty

        ReinfValues.rvContourLineMidPoint3.Asbx = xb.rvContourLineMidPoint3.Asbx
        ReinfValues.rvContourLineMidPoint3.Asby = yb.rvContourLineMidPoint3.Asby
        ReinfValues.rvContourLineMidPoint3.Astx = xt.rvContourLineMidPoint3.Astx
        ReinfValues.rvContourLineMidPoint3.Asty = yt.rvContourLineMidPoint3.Asty

        ' ContourPointCount is taken from xt, and the fourth midpoint is filled only for
        ' four-point surfaces.
        If ReinfValues.ContourPointCount = 4 Then
            ReinfValues.rvContourLineMidPoint4.Asbx = xb.rvContourLineMidPoint4.Asbx
            ReinfValues.rvContourLineMidPoint4.Asby = yb.rvContourLineMidPoint4.Asby
            ReinfValues.rvContourLineMidPoint4.Astx = xt.rvContourLineMidPoint4.Astx
            ReinfValues.rvContourLineMidPoint4.Asty = yt.rvContourLineMidPoint4.Asty
        End If


        ReinfValues.rvContourPoint1.Asbx = xb.rvContourPoint1.Asbx
        ReinfValues.rvContourPoint1.Asby = yb.rvContourPoint1.Asby
        ReinfValues.rvContourPoint1.Astx = xt.rvContourPoint1.Astx
        ReinfValues.rvContourPoint1.Asty = yt.rvContourPoint1.Asty

        ReinfValues.rvContourPoint2.Asbx = xb.rvContourPoint2.Asbx
        ReinfValues.rvContourPoint2.Asby = yb.rvContourPoint2.Asby
        ReinfValues.rvContourPoint2.Astx = xt.rvContourPoint2.Astx
        ReinfValues.rvContourPoint2.Asty = yt.rvContourPoint2.Asty

        ReinfValues.rvContourPoint3.Asbx = xb.rvContourPoint3.Asbx
        ReinfValues.rvContourPoint3.Asby = yb.rvContourPoint3.Asby
        ReinfValues.rvContourPoint3.Astx = xt.rvContourPoint3.Astx
        ReinfValues.rvContourPoint3.Asty = yt.rvContourPoint3.Asty

        ' As with the midpoint above, the fourth corner is merged only when xt reports four
        ' contour points.
        If ReinfValues.ContourPointCount = 4 Then
            ReinfValues.rvContourPoint4.Asbx = xb.rvContourPoint4.Asbx
            ReinfValues.rvContourPoint4.Asby = yb.rvContourPoint4.Asby
            ReinfValues.rvContourPoint4.Astx = xt.rvContourPoint4.Astx
            ReinfValues.rvContourPoint4.Asty = yt.rvContourPoint4.Asty
        End If


        ' The centre point is always merged, since both triangles and quadrilaterals have one.
        ReinfValues.rvCenterPoint.Asbx = xb.rvCenterPoint.Asbx
        ReinfValues.rvCenterPoint.Asby = yb.rvCenterPoint.Asby
        ReinfValues.rvCenterPoint.Astx = xt.rvCenterPoint.Astx
        ReinfValues.rvCenterPoint.Asty = yt.rvCenterPoint.Asty

        Return ReinfValues

    End Function
    ''' <summary>
    ''' Rounds each coordinate to three decimal places, so values that differ only beyond the third
    ''' decimal become equal. For example, 2.34567 becomes 2.346.
    ''' </summary>
    Public Function RoundCoord(UnroudedCoord As AxisVM.RPoint3d) As AxisVM.RPoint3d
        Dim RoundedCoord As AxisVM.RPoint3d

        ' Math.Round with a digit count uses round-half-to-even by default, so an exact midpoint
        ' goes to the even neighbour rather than always up.
        RoundedCoord.x = Math.Round(UnroudedCoord.x, 3)
        RoundedCoord.y = Math.Round(UnroudedCoord.y, 3)
        RoundedCoord.z = Math.Round(UnroudedCoord.z, 3)

        Return RoundedCoord
    End Function
End Module
