' Creates a stepped connection between two selected slab domains that lie at different heights in
' an AxisVM model. btnGo_Click drives the run: FindLines collects both slabs' contour lines and
' original nodes, ExpandNodes mirrors each node to the other slab level and records the pairs, and
' ConnectNodes draws vertical edges between them. SetMiddleNodesAndConnect places nodes and lines
' at a centre height, which become ribs with a rectangular cross-section. After CrossLines splits
' everything, link elements tie each centre line to the lines at the lower and upper levels. Setup
' must run first to bind the model collections, and ExpandNodes must run before the methods that
' read dblMinZ and dblMaxZ.
Imports System.ComponentModel
Imports Welravik.Apps.Core
Imports Welravik.Apps.VALNEVO.Info

Public Class Deckenabsatz

    Private Const Modul As String = "VALNEVO"
    Private ReadOnly Version As Integer = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major
    Private ReadOnly SubVersion As Integer = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Minor

    Public fAxApp As AxisVM.AxisVMApplication = Nothing
    Public AxisModels As AxisVM.AxisVMModels
    Public AxisModel As AxisVM.AxisVMModel
    Dim AxisLines As AxisVM.AxisVMLines
    Dim AxisLine As AxisVM.AxisVMLine
    Dim AxisNodes As AxisVM.AxisVMNodes
    Dim AxisDomains As AxisVM.AxisVMDomains
    Dim AxisCrossSections As AxisVM.AxisVMCrossSections
    Dim AxisMaterials As AxisVM.AxisVMMaterials
    Dim AxisCatalog As AxisVM.AxisVMCatalog


    ''' <summary>
    ''' Tolerance for every coordinate comparison and node lookup in this class, in model length
    ''' units.
    ''' </summary>
    Dim dblTol As Double = 0.00001
    ''' <summary>
    ''' Lowest and highest slab level, set by ExpandNodes and then read by ConnectNodes,
    ''' CheckifLineaboveBelowExist and btnGo_Click.
    ''' </summary>
    Dim dblMinZ, dblMaxZ As Double
    Dim dblUpperThickness, dblLowerThickness As Double
    Dim lstLineEdgestoConnect As New List(Of Long)
    ''' <summary>
    ''' Start and end nodes of every contour line of the selected domains, filled by FindLines.
    ''' ExpandNodes uses it to tell original nodes from other existing nodes.
    ''' </summary>
    Dim lstOriginalNodes As New List(Of Long)
    ''' <summary>
    ''' Suffix such as "_DE" appended to resource keys, so "title" becomes "title_DE". It is set
    ''' when cbSprache changes.
    ''' </summary>
    Public ResourceEnding As String
    ''' <summary>
    ''' Set to eurOK by Load and to eurSelect by the domain-selection button. FormClosing releases
    ''' the AxisVM references only for eurOK.
    ''' </summary>
    Public UserResult As EUserResult

    Public Delegate Sub AxisVMModelSelectionProcessingChangedHandler(ByVal Index As Integer, ByVal NewStatus As AxisVM.ELongBoolean)

    ''' <summary>
    ''' Runs the whole transition inside one BeginUpdate/EndUpdate bracket. Each early exit below
    ''' closes the bracket and makes AxisVM visible again, so the model is not left locked.
    ''' </summary>
    Private Sub btnGo_Click(sender As Object, e As EventArgs) Handles btnGo.Click

        btnGo.Enabled = False
        fAxApp.Visible = AxisVM.ELongBoolean.lbFalse
        prbProcess.Visible = True
        prbProcess.Value = 0

        AxisModel.BeginUpdate()
        'lines, Z-Coordinate of Nodes, find centerline, find line at wall, connecting nodes, expand lines, merge lists, connect nodes 
        If Not IsNumeric(tbxWidth.Text) Then
            AxisModel.EndUpdate()
            fAxApp.Visible = AxisVM.ELongBoolean.lbTrue
            btnGo.Enabled = True
            prbProcess.Visible = False
            MsgBox(My.Resources.ResourceManager.GetString("ErrWidth" & ResourceEnding), MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If

        ' The width text is divided by 100, so "25" gives 0.25. CreateCrossSection multiplies by
        ' 1000, which names that width 250.
        Dim dblDepth As Double = tbxWidth.Text / 100

        Dim MaterialIndex As Long = 0
        ' If several nodes are checked, the last checked one wins. MaterialIndex stays 0 when no
        ' node is checked, and the check below catches that.
        For Each NodeMaterial As TreeNode In trvMaterial.Nodes
            If NodeMaterial.Checked Then
                MaterialIndex = AxisMaterials.get_IndexOfUID(NodeMaterial.ToolTipText)
            End If
        Next

        If MaterialIndex = 0 Then
            MsgBox(My.Resources.ResourceManager.GetString("ErrMaterial" & ResourceEnding), MsgBoxStyle.Exclamation, "")
            AxisModel.EndUpdate()
            fAxApp.Visible = AxisVM.ELongBoolean.lbTrue
            btnGo.Enabled = True
            prbProcess.Visible = False
            Exit Sub
        End If

        'Find the domains from which the line will be extrapolated
        Dim arrSelectedDomains As Array = Array.CreateInstance(GetType(Long), 0)
        ' The return value is the number of selected slabs. The thickness and level logic further
        ' down assumes exactly two.
        Dim returnDomains As Long = AxisDomains.GetSelectedSlabIds(arrSelectedDomains)

        If Not returnDomains = 2 Then
            AxisModel.EndUpdate()
            fAxApp.Visible = AxisVM.ELongBoolean.lbTrue
            btnGo.Enabled = True
            MsgBox(My.Resources.ResourceManager.GetString("ErrDomains" & ResourceEnding), MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If

        'Find line
        Dim lstLinesNOT As List(Of Long) = FindLines(arrSelectedDomains)

        ' The returned list holds node ids in pairs, each counterpart followed by its original,
        ' not line ids. This call also sets dblMinZ and dblMaxZ.
        Dim lstAllLines As List(Of Long) = ExpandNodes(lstLinesNOT)

        ' Two slabs at the same level give no step to bridge, so the run stops here.
        If Math.Abs(dblMinZ - dblMaxZ) < dblTol Then
            MsgBox(My.Resources.ResourceManager.GetString("ErrDeviation" & ResourceEnding), MsgBoxStyle.Exclamation, "")
            AxisModel.EndUpdate()
            fAxApp.Visible = AxisVM.ELongBoolean.lbTrue
            btnGo.Enabled = True
            prbProcess.Visible = False
            Exit Sub
        End If

        For Each nu As Long In lstOriginalNodes
            tbxInformation.AppendText("original node: " & nu & vbCrLf)
        Next

        prbProcess.Value = 10

        ' Builds or reuses a vertical line between each lower node and its upper partner at the
        ' same x and y.
        Dim lstNewEdges As List(Of Long) = ConnectNodes(lstAllLines)


        'Get DomainThickness
        GetThickness(arrSelectedDomains, dblUpperThickness, dblLowerThickness, dblMinZ)

        tbxInformation.AppendText("minz: " & dblMinZ & ", maxz: " & dblMaxZ & vbCrLf)
        ' Places the rib centre halfway between the bottom of the lower slab (dblMinZ − lower/2)
        ' and the top of the upper slab (dblMaxZ + upper/2). For example, minZ 0, maxZ 1, upper
        ' 0.2 and lower 0.3 give a bottom of −0.15, a top of 1.1 and a centre of 0.475.
        Dim dblZ As Double = dblMinZ + (dblMaxZ - dblMinZ) / 2 + dblUpperThickness / 4 - dblLowerThickness / 4
        tbxInformation.AppendText("dblz: " & dblZ & ", lt: " & dblLowerThickness & ", ut: " & dblUpperThickness & vbCrLf)
        'in AllLines sind knoten, statt abs

        'Set Middlenodes
        Dim lstNewNodes1 As New List(Of Long)
        ' lstNewNodes1 is replaced ByRef with the ids of the new middle nodes. GetNewLines and the
        ' centre-line filter below need those ids.
        Dim lstMiddleLines As List(Of Long) = SetMiddleNodesAndConnect(lstAllLines, dblZ, dblMinZ, lstNewNodes1)

        'Set crosssection
        Dim CrossSectionIndex As Long = CreateCrossSection(dblDepth, dblMaxZ - dblMinZ + dblUpperThickness / 2 + dblLowerThickness / 2, 0)
        Dim ii As Integer = 0
        ' A negative index means AddRectangular did not create the section. The loop retries with
        ' name suffixes up to "_100", then aborts the run.
        While CrossSectionIndex < 0
            CrossSectionIndex = CreateCrossSection(dblDepth, dblMaxZ - dblMinZ + dblUpperThickness / 2 + dblLowerThickness / 2, ii)
            ii = ii + 1
            If ii > 100 Then
                MsgBox(My.Resources.ResourceManager.GetString("ErrCS" & ResourceEnding))
                AxisModel.EndUpdate()
                fAxApp.Visible = AxisVM.ELongBoolean.lbTrue
                btnGo.Enabled = True
                prbProcess.Visible = False
                Exit Sub
            End If
        End While

        prbProcess.Value = 20

        'Create Elements
        CreateLineElement(lstMiddleLines, MaterialIndex, CrossSectionIndex)

        prbProcess.Value = 30

        'Cleanup lines
        Dim aryCrossLines(0) As Integer
        ' The array size equals the total of the three lists, so the three loops below fill it
        ' exactly.
        aryCrossLines(0) = lstLinesNOT.Count + lstNewEdges.Count + lstMiddleLines.Count
        Dim aryCrossLinesLowerBounds(0) As Integer
        aryCrossLinesLowerBounds(0) = 1

        ' The array is created with lower bound 1, so the fill counter iii also starts at 1. Line
        ' ids are narrowed to Int32 for it.
        Dim CrosslinesArray As Array = Array.CreateInstance(GetType(Integer), aryCrossLines, aryCrossLinesLowerBounds)
        tbxInformation.AppendText("Starting cleanup...")
        Dim iii As Integer = 1
        For Each Line As Long In lstLinesNOT
            CrosslinesArray.SetValue(Convert.ToInt32(Line), iii)
            iii = iii + 1
        Next

        For Each Line As Long In lstNewEdges
            CrosslinesArray.SetValue(Convert.ToInt32(Line), iii)
            iii = iii + 1
        Next

        For Each Line As Long In lstMiddleLines
            CrosslinesArray.SetValue(Convert.ToInt32(Line), iii)
            iii = iii + 1
        Next

        tbxInformation.AppendText("...")
        ' Splits the contour, vertical and middle lines against each other where they cross. Line
        ' ids from before this call are therefore not reused below; the lines are looked up again
        ' from their nodes.
        AxisLines.CrossLines(CrosslinesArray)
        tbxInformation.AppendText("done" & vbCrLf)

        prbProcess.Value = 50

        'Create link elements
        'merge list create function to get lines from nodes
        Dim lstNewLines1 As List(Of Long) = GetNewLines(MergeLists(lstAllLines, lstNewNodes1))
        'Create Link Elements
        Dim lstCenterLines As New List(Of AxisVM.AxisVMLine)
        ' GetNewLines returns only lines met at least twice while walking the merged node list.
        ' The loop keeps each line object next to its id at the same index.
        Dim lstCenterLineIDs As New List(Of Long)
        For Each Line As Long In lstNewLines1
            lstCenterLines.Add(AxisLines.Item(Line))
            lstCenterLineIDs.Add(Line)
        Next
        Dim lstCenterLines1 As New List(Of Long)
        Dim dblNodeS As Long
        Dim dblNodeE As Long
        prbProcess.Value = 65
        For i As Integer = 0 To lstCenterLines.Count - 1
            dblNodeS = lstCenterLines(i).StartNode
            dblNodeE = lstCenterLines(i).EndNode

            ' A line whose two endpoints are both middle nodes is a piece of the rib centre line
            ' after the split.
            If lstNewNodes1.Contains(dblNodeS) And lstNewNodes1.Contains(dblNodeE) Then
                lstCenterLines1.Add(lstCenterLineIDs(i))
                tbxInformation.AppendText("Centerlines: " & lstCenterLineIDs(i) & vbCrLf)
            End If
        Next
        prbProcess.Value = 75
        ' The merged node list can contain a node more than once, so the same centre line can be
        ' found repeatedly. Distinct keeps one link pair per line.
        lstCenterLines1 = lstCenterLines1.Distinct.ToList
        For Each CL As Long In lstCenterLines1
            tbxInformation.AppendText("Creating link element" & vbCrLf)
            ' Each centre line gets one link element to the lower level and one to the upper
            ' level.
            CreateLLElement(lstNewLines1, CL, dblMinZ)
            CreateLLElement(lstNewLines1, CL, dblMaxZ)
        Next

        tbxInformation.AppendText("Finished, creating link elements" & vbCrLf)
        prbProcess.Value = 95

        tbxInformation.AppendText("Updating model...")
        AxisModel.EndUpdate()
        tbxInformation.AppendText("done" & vbCrLf)
        fAxApp.Visible = AxisVM.ELongBoolean.lbTrue

        tbxInformation.AppendText("Finished!")
        MsgBox(My.Resources.ResourceManager.GetString("Finish" & ResourceEnding))
        prbProcess.Visible = False
        btnGo.Enabled = True
    End Sub


    ''' <summary>
    ''' Returns the start and end node of each given line, in line order and with shared nodes
    ''' repeated. On failure it shows the numeric label (1 to 6) of the statement that failed.
    ''' </summary>
    Public Function GetNodestoNotConnect(ByVal lstLinesNOT As List(Of Long)) As List(Of Long)
        On Error GoTo error_handler

        Dim dblNodeS As Integer
        Dim dblNodeE As Integer
1:      GetNodestoNotConnect = New List(Of Long)
2:      For Each Line As Integer In lstLinesNOT
3:          dblNodeS = AxisLines(Line).StartNode
4:          dblNodeE = AxisLines(Line).EndNode
5:          GetNodestoNotConnect.Add(dblNodeS)
6:          GetNodestoNotConnect.Add(dblNodeE)
        Next
        Exit Function

error_handler:
        MsgBox(Err.Erl)
    End Function

    ''' <summary>
    ''' For each wall domain, gathers its horizontal contour lines, those whose two end nodes have
    ''' equal z within dblTol. They are returned only when every one of them is in AllLines.
    ''' </summary>
    Public Function CheckforExistingDomains(ByVal AllLines As List(Of Long)) As List(Of Long)
        Dim lstReturn As New List(Of Long)
        Dim arrReturn As Array = Nothing
        Dim bReturn As Boolean = True
        Dim dblNodeS, dblNodeE As Long
        Dim stNode1, stNode2 As AxisVM.RNode
        Dim lstDomainLines As New List(Of Long)
        ' lstDomainLines is cleared at the end of each pass, so the all-contained test applies per
        ' wall. A wall with no horizontal lines adds nothing.
        For i As Integer = 1 To AxisDomains.Count
            If AxisDomains(i).IsWall Then
                arrReturn = AxisDomains(i).ContourLines
                For Each Linee As Long In arrReturn
                    AxisLine = AxisLines.Item(Linee)
                    dblNodeS = AxisLine.StartNode
                    dblNodeE = AxisLine.EndNode
                    AxisNodes.GetNode(dblNodeS, stNode1)
                    AxisNodes.GetNode(dblNodeE, stNode2)
                    If Math.Abs(stNode1.z - stNode2.z) < dblTol Then lstDomainLines.Add(Linee)
                Next
                Dim iCounter As Integer = 0
                For Each item As Long In lstDomainLines
                    If AllLines.Contains(item) Then iCounter = iCounter + 1
                Next
                If iCounter = lstDomainLines.Count Then
                    lstReturn.AddRange(lstDomainLines)
                End If
            End If
            lstDomainLines.Clear()
            bReturn = True
            arrReturn = Nothing
        Next i

        Return lstReturn

    End Function
    ''' <summary>
    ''' Builds one line-to-line link between centre line lngCL and the level at height dblDistance.
    ''' It finds the nodes directly below or above both centre-line ends, then looks in lstAllLines
    ''' for the two connecting legs and for the line joining those nodes.
    ''' </summary>
    Public Sub CreateLLElement(ByVal lstAllLines As List(Of Long), ByVal lngCL As Long, ByVal dblDistance As Double)
        Dim stStartNode, stEndNode As AxisVM.RNode
        Dim dblStartNode As Long
        Dim dblEndNode As Long
        dblStartNode = AxisLines.Item(lngCL).StartNode
        AxisNodes.GetNode(dblStartNode, stStartNode)
        dblEndNode = AxisLines.Item(lngCL).EndNode
        AxisNodes.GetNode(dblEndNode, stEndNode)
        ' IndexOf searches at the centre-line node's x and y but at the target level, giving the
        ' matching slab-level node.
        Dim NewnodeStart As Long = AxisNodes.IndexOf(stStartNode.x, stStartNode.y, dblDistance, dblTol, 1)
        Dim NewnodeEnd As Long = AxisNodes.IndexOf(stEndNode.x, stEndNode.y, dblDistance, dblTol, 1)

        Dim lstLines As New List(Of AxisVM.AxisVMLine)
        Dim lstLineIDs As New List(Of Long)
        For Each Line As Long In lstAllLines
            lstLines.Add(AxisLines.Item(Line))
            lstLineIDs.Add(Line)
        Next

        ' GetLineByNodes returns −1 when no line joins the pair within lstAllLines, and that −1
        ' then goes into the record unchanged.
        Dim lngMasterStartLink As Long = GetLineByNodes(NewnodeStart, dblStartNode, lstLines, lstLineIDs)
        Dim lngMasterEndLink As Long = GetLineByNodes(NewnodeEnd, dblEndNode, lstLines, lstLineIDs)

        Dim dblSlaveLine As Long = GetLineByNodes(NewnodeStart, NewnodeEnd, lstLines, lstLineIDs)

        Dim stControlCenterline As AxisVM.RLineGeomData

        Dim stLLElement As New AxisVM.RLLLinkElementRec
        tbxInformation.AppendText("Cl: " & lngCL & ", la: " & lngMasterStartLink & ", lb: " & lngMasterEndLink & ", sl: " & dblSlaveLine & vbCrLf)
        stLLElement.MasterLine = lngCL
        stLLElement.MasterStartLink = lngMasterStartLink
        stLLElement.MasterEndLink = lngMasterEndLink
        ' With PositionType set to brdtLength, Position 1 is given as a length along the line.
        stLLElement.Position = 1
        stLLElement.PositionType = AxisVM.EBeamRibDistributionType.brdtLength
        stLLElement.SlaveLine = dblSlaveLine
        ' All six stiffness components get the same value of 1E+08.
        stLLElement.Stiffnesses.x = 1E+08
        stLLElement.Stiffnesses.xx = 1E+08
        stLLElement.Stiffnesses.y = 1E+08
        stLLElement.Stiffnesses.yy = 1E+08
        stLLElement.Stiffnesses.z = 1E+08
        stLLElement.Stiffnesses.zz = 1E+08
        Dim AxisLinkElements As AxisVM.AxisVMLinkElements = AxisModel.LinkElements
        ' The log receives whatever AddLL returns, so a failed add shows up there as a number
        ' rather than stopping the run.
        tbxInformation.AppendText(AxisLinkElements.AddLL(stLLElement) & vbCrLf)
    End Sub

    ''' <summary>
    ''' Linear search that accepts a line in either direction. lstLines and lstIDs must be
    ''' index-aligned, because the match is reported through lstIDs at the same position. The result
    ''' is −1 when nothing matches.
    ''' </summary>
    Public Function GetLineByNodes(ByVal nodeA As Long, ByVal nodeB As Long, ByVal lstLines As List(Of AxisVM.AxisVMLine), ByVal lstIDs As List(Of Long)) As Long
        Dim dblNodeS As Long
        Dim dblNodeE As Long
        GetLineByNodes = -1
        Dim idx As Integer = 0
        For Each Line As AxisVM.AxisVMLine In lstLines
            dblNodeS = Line.StartNode
            dblNodeE = Line.EndNode
            If (dblNodeS = nodeA And dblNodeE = nodeB) Or (dblNodeS = nodeB And dblNodeE = nodeA) Then
                GetLineByNodes = lstIDs(idx)
                Exit For
            End If
            idx = idx + 1
        Next
    End Function

    ''' <summary>
    ''' Turns each middle line into a rib with the chosen material, using the same cross-section at
    ''' both ends. The local-axis points are passed without being set.
    ''' </summary>
    Public Sub CreateLineElement(ByVal lstMiddleLines As List(Of Long), ByVal _MaterialIndex As Long, ByVal _StartCrossSectionIndex As Long)
        Dim stlocalAxis As AxisVM.RPoint3d
        Dim stlocalAxis1 As AxisVM.RPoint3d

        Dim _EndCrossSectionIndex As Long = _StartCrossSectionIndex

        For Each line As Long In lstMiddleLines
            AxisLines.Item(line).DefineAsRib(_MaterialIndex, _StartCrossSectionIndex, _EndCrossSectionIndex, stlocalAxis,
                        stlocalAxis1)
        Next
    End Sub
    ''' <summary>
    ''' Adds a rectangular section named from the width and height in thousandths, so 0.25 and 1.25
    ''' give "250x1250". A nonzero i appends "_i" to keep the name different on retries.
    ''' FormatNumber follows the regional settings, so digit grouping can appear in the name.
    ''' </summary>
    Public Function CreateCrossSection(ByVal X As Double, ByVal Y As Double, Optional ByVal i As Integer = 0) As Long
        If i = 0 Then
            CreateCrossSection =
            AxisCrossSections.AddRectangular(
            FormatNumber(X * 1000, 0) & "x" & FormatNumber(Y * 1000, 0), X,
            Y, 0)
        Else
            CreateCrossSection =
            AxisCrossSections.AddRectangular(
            FormatNumber(X * 1000, 0) & "x" & FormatNumber(Y * 1000, 0) & "_" & i, X,
            Y, 0)
        End If

    End Function

    ''' <summary>
    ''' Concatenates the two lists in order and keeps duplicates. GetNewLines relies on the
    ''' duplicates, since it counts how often a line appears.
    ''' </summary>
    Public Function MergeLists(ByVal lista As List(Of Long), ByVal listb As List(Of Long)) As List(Of Long)
        Dim lstMerge As New List(Of Long)
        For Each item As Long In lista
            lstMerge.Add(item)
        Next
        For Each item As Long In listb
            lstMerge.Add(item)
        Next
        Return lstMerge
    End Function

    ''' <summary>
    ''' Collects the lines connected to every node in the list, then keeps only lines met at least
    ''' twice. A line survives when both of its ends are in lstNodes, or when one end is listed
    ''' twice.
    ''' </summary>
    Public Function GetNewLines(ByVal lstNodes As List(Of Long)) As List(Of Long)
        Dim lstReturn As New List(Of Long)
        Dim rec As Array = Array.CreateInstance(GetType(Long), 0)

        For Each Node As Long In lstNodes
            tbxInformation.AppendText("node: " & Node & vbCrLf)
            If (AxisNodes.GetConnectedLines(Node, rec) > 0) Then
                For Each Line As Long In rec
                    lstReturn.Add(Line)
                Next
            End If
        Next
        ' The loop runs backwards so RemoveAt does not shift entries still to be checked. Counts
        ' are taken on the shrinking list, but removing lines seen once leaves the count of any
        ' kept line unchanged.
        For i As Integer = lstReturn.Count - 1 To 0 Step -1
            If CountItem(lstReturn(i), lstReturn) < 2 Then
                lstReturn.RemoveAt(i)

            End If
        Next
        Return lstReturn
    End Function

    ''' <summary>
    ''' Counts the occurrences of item by a full scan, which makes GetNewLines quadratic in its list
    ''' length.
    ''' </summary>
    Public Function CountItem(ByVal item As Long, ByVal list As List(Of Long)) As Integer
        Dim iCounter As Integer = 0
        For Each iteml As Long In list
            If iteml = item Then
                iCounter = iCounter + 1
            End If
        Next
        Return iCounter
    End Function

    ''' <summary>
    ''' Reads the surface thickness of each domain, and the z of the first contour line's start
    ''' node. After the loop only the node from the last domain is compared with dblLZ.
    ''' </summary>
    Public Sub GetThickness(ByVal arrDomain As Array, ByRef dblUT As Double, ByRef dblLT As Double, ByVal dblLZ As Double)

        tbxInformation.AppendText("Getting Thickness" & vbCrLf)
        Dim dlbsurfaceThickness As New List(Of Double)
        Dim stSurface As AxisVM.RSurfaceAttr
        Dim arrlines As Array = Array.CreateInstance(GetType(Long), 0)
        Dim stLZcontrollNODE As AxisVM.RNode
        For Each dblDomain As Long In arrDomain

            tbxInformation.AppendText("domain: " & dblDomain & vbCrLf)

            AxisDomains.Item(dblDomain).GetSurfaceAttr(stSurface)
            arrlines = AxisDomains.Item(dblDomain).ContourLines

            AxisNodes.GetNode(AxisLines.Item(arrlines(arrlines.GetLowerBound(0))).StartNode, stLZcontrollNODE)

            dlbsurfaceThickness.Add(stSurface.Thickness)

            tbxInformation.AppendText("thickness of domain: " & stSurface.Thickness & vbCrLf)
        Next
        ' If the last domain lies at the lower level, the earlier domain is the upper slab;
        ' otherwise the order is reversed. Item(1) fails unless at least two domains were read.
        If Math.Abs(stLZcontrollNODE.z - dblLZ) < dblTol Then
            dblLT = dlbsurfaceThickness.Item(1)
            dblUT = dlbsurfaceThickness.Item(0)
        Else
            dblUT = dlbsurfaceThickness.Item(1)
            dblLT = dlbsurfaceThickness.Item(0)
        End If

        tbxInformation.AppendText("...done" & vbCrLf)
    End Sub
    ''' <summary>
    ''' Returns every contour line of the given domains, with a line shared by both domains listed
    ''' twice. It also refills lstOriginalNodes with each line's start and end node.
    ''' </summary>
    Public Function FindLines(ByVal arrDomains As Array) As List(Of Long)
        tbxInformation.AppendText("Searching domains for suitable lines." & vbCrLf)
        lstOriginalNodes.Clear()
        Dim lstReturn As New List(Of Long)
        Dim stNode1, stNode2 As AxisVM.RNode
        Dim lstLineObject As New List(Of Line)
        Dim arrrecDomainLines As Array = Array.CreateInstance(GetType(Long), 0)
        Dim arrrecIntersectingLines As Array = Array.CreateInstance(GetType(Long), 0)
        Dim arrrecColinearLines As Array = Array.CreateInstance(GetType(Long), 0)

        For Each Domain As Long In arrDomains
            arrrecDomainLines = AxisDomains.Item(Domain).ContourLines
            For Each LinetoExt As Long In arrrecDomainLines
                lstReturn.Add(LinetoExt)
                AxisNodes.GetNode(AxisLines.Item(LinetoExt).StartNode, stNode1)
                AxisNodes.GetNode(AxisLines.Item(LinetoExt).EndNode, stNode2)
                ' Line objects hold only x, y, the plan direction vector and the AxisVM line id,
                ' so z plays no part in the EqualLine comparison.
                lstLineObject.Add(New Line(stNode1.x, stNode1.y, stNode2.x - stNode1.x, stNode2.y - stNode1.y, LinetoExt, 0.0001))
                lstOriginalNodes.Add(AxisLines.Item(LinetoExt).StartNode)
                lstOriginalNodes.Add(AxisLines.Item(LinetoExt).EndNode)
            Next
        Next

        tbxInformation.AppendText("Lines to check: " & lstLineObject.Count & vbCrLf)

        For i As Long = lstLineObject.Count - 1 To 0 Step -1

            For j As Long = 0 To lstLineObject.Count - 1

                If lstLineObject(i).EqualLine(lstLineObject(j)) Then Exit For


            Next j

        Next i

        tbxInformation.AppendText("Lines found: " & lstReturn.Count & vbCrLf)
        Return lstReturn

    End Function

    ''' <summary>
    ''' For each node in lstNode at the lower level, adds a node at the same x and y at height dblZ.
    ''' It then joins two new nodes only where slab-level lines exist directly below and above both
    ''' of them.
    ''' </summary>
    Public Function SetMiddleNodesAndConnect(ByVal lstNode As List(Of Long), ByVal dblZ As Double, ByVal dblMinZ As Double, ByRef lstNewNodes As List(Of Long)) As List(Of Long)
        lstNewNodes = New List(Of Long)
        Dim lstReturn As New List(Of Long)
        'get nodes from lines
        Dim stNode As AxisVM.RNode

        tbxInformation.AppendText("Setting Middle Nodes at " & dblZ & vbCrLf)
        Dim newNodes As New List(Of Long)

        Dim stLineGeom As AxisVM.RLineGeomData

        For Each dblNode As Long In lstNode
            AxisNodes.GetNode(dblNode, stNode)
            tbxInformation.AppendText("node: " & dblNode & "... ")

            ' Only lower-level nodes are used, and each stands for one plan position. Every node
            ' in the pairs list has a partner at the other level, so each position gets one middle
            ' node from its lower member. A lower node listed twice still gets a middle node each
            ' time.
            If Math.Abs(stNode.z - dblMinZ) < dblTol Then
                tbxInformation.AppendText("adding middle node at : " & dblNode & vbCrLf)
                newNodes.Add(AxisNodes.Add(stNode.x, stNode.y, dblZ))
            End If

        Next
        ' Both orders (i, j) and (j, i) are visited. The IndexOf test stops a second line being
        ' added once one exists between the pair.
        For i As Long = 0 To newNodes.Count - 1
            For j As Long = 0 To newNodes.Count - 1
                If Not i = j Then
                    If CheckifLineaboveBelowExist(newNodes.Item(i), newNodes.Item(j)) Then
                        If Not AxisLines.IndexOf(newNodes.Item(i), newNodes.Item(j)) > 0 Then
                            lstReturn.Add(AxisLines.Add(newNodes.Item(i), newNodes.Item(j), 0, stLineGeom))
                        End If
                    End If
                End If
            Next
        Next
        lstNewNodes = newNodes
        Return lstReturn

    End Function

    ''' <summary>
    ''' True only when nodes exist above (dblMaxZ) and below (dblMinZ) both given nodes and a line
    ''' joins each of those pairs. The middle line then follows an edge present at both levels.
    ''' </summary>
    Public Function CheckifLineaboveBelowExist(ByVal NodeS As Long, ByVal NodeE As Long) As Boolean
        CheckifLineaboveBelowExist = True

        Dim stPointS, stPointE As AxisVM.RPoint3d
        AxisNodes.GetNodeCoord(NodeS, stPointS)
        AxisNodes.GetNodeCoord(NodeE, stPointE)

        Dim NodeSAbove As Long = AxisNodes.IndexOf(stPointS.x, stPointS.y, dblMaxZ, dblTol, 1)
        Dim NodeEAbove As Long = AxisNodes.IndexOf(stPointE.x, stPointE.y, dblMaxZ, dblTol, 1)
        Dim NodeSBelow As Long = AxisNodes.IndexOf(stPointS.x, stPointS.y, dblMinZ, dblTol, 1)
        Dim NodeEBelow As Long = AxisNodes.IndexOf(stPointE.x, stPointE.y, dblMinZ, dblTol, 1)

        If NodeSAbove > 0 And NodeEAbove > 0 And NodeSBelow > 0 And NodeEBelow > 0 Then
            If AxisLines.IndexOf(NodeSAbove, NodeEAbove) > 0 And AxisLines.IndexOf(NodeSBelow, NodeEBelow) > 0 Then
                CheckifLineaboveBelowExist = True
            Else
                CheckifLineaboveBelowExist = False
            End If
        Else
            CheckifLineaboveBelowExist = False
        End If

    End Function
    ''' <summary>
    ''' For each node at dblMinZ, finds the first node in the same list at the same x and y at
    ''' dblMaxZ. It reuses the line between them or adds a new one. A lower node listed twice gives
    ''' its vertical line id twice.
    ''' </summary>
    Public Function ConnectNodes(ByVal lstNodes As List(Of Long)) As List(Of Long)
        Dim lstNewLines As New List(Of Long)
        Dim iResult As Long

        Dim stNode1, stNode2 As AxisVM.RNode
        Dim _LineGeomData As AxisVM.RLineGeomData
        For Each Node As Long In lstNodes

            AxisNodes.GetNode(Node, stNode1)
            If Math.Abs(stNode1.z - dblMinZ) < dblTol Then
                tbxInformation.AppendText("lower node: " & Node & "(" & stNode1.x & ", " & stNode1.y & ", " & stNode1.z & ")" & vbCrLf)

                For Each Node2 As Long In lstNodes
                    AxisNodes.GetNode(Node2, stNode2)
                    ' Matching needs x and y within dblTol and z at dblMaxZ, so a node at another
                    ' height at that plan position is ignored.
                    If Math.Abs(stNode2.x - stNode1.x) < dblTol And Math.Abs(stNode2.y - stNode1.y) < dblTol And Math.Abs(stNode2.z - dblMaxZ) < dblTol Then
                        tbxInformation.AppendText("upper node (" & Node2 & ")" &
                                                  "at: (" & stNode2.x & ", " & stNode2.y & ", " & stNode2.z & ")" & vbCrLf)

                        iResult = AxisLines.IndexOf(Node, Node2)

                        If iResult > 0 Then
                            lstNewLines.Add(iResult)

                        Else
                            lstNewLines.Add(AxisLines.Add(Node, Node2, 0, _LineGeomData))
                        End If
                        Exit For
                    End If
                Next
            End If

        Next
        Return lstNewLines
    End Function

    ''' <summary>
    ''' Sets dblMinZ and dblMaxZ from the lines' nodes, then moves each distinct node to the other
    ''' level. The result is a flat list of pairs, each counterpart followed by its original. For
    ''' example, lower node 5 with a new upper node 40 adds 40 then 5.
    ''' </summary>
    Public Function ExpandNodes(ByVal lstLines As List(Of Long)) As List(Of Long)

        Dim lstReturn As New List(Of Long)

        ' The extreme start values make the first z read replace both bounds.
        dblMinZ = 1.0E+200
        dblMaxZ = -1.0E+200

        Dim stNodeS_Orig, stNodeE_Orig As AxisVM.RNode
        Dim lstAllNodes As New List(Of Long)
        Dim lstLineObject As New List(Of Line)
        Dim lstLineObject1 As New List(Of Line)
        Dim lstALLNodeObjects As New List(Of List(Of AxisVM.RNode))
        Dim lstNodeObject As List(Of AxisVM.RNode)
        Dim lstNewStuff As New List(Of AxisVM.AxisVMLine)
        Dim stNodeS, stNodeE As AxisVM.RNode

        For i As Long = 0 To lstLines.Count - 1
            AxisLine = AxisLines.Item(lstLines.Item(i))
            lstAllNodes.Add(AxisLine.StartNode)
            lstAllNodes.Add(AxisLine.EndNode)

            tbxInformation.AppendText("getting node from lines: " & AxisLine.StartNode & vbCrLf)
            tbxInformation.AppendText("getting node from lines: " & AxisLine.EndNode & vbCrLf)

            AxisNodes.GetNode(AxisLine.StartNode, stNodeS_Orig)
            AxisNodes.GetNode(AxisLine.EndNode, stNodeE_Orig)
            lstNodeObject = New List(Of AxisVM.RNode)
            lstNodeObject.Add(stNodeS_Orig)
            lstNodeObject.Add(stNodeE_Orig)
            lstALLNodeObjects.Add(lstNodeObject)
            lstNewStuff.Add(AxisLine)
        Next

        lstAllNodes = lstAllNodes.Distinct().ToList

        'find Z-Coordinate
        For i As Long = 0 To lstLines.Count - 1
            tbxInformation.AppendText("Line: " & lstLines(i) & vbCrLf)
            stNodeS_Orig = lstALLNodeObjects.Item(i).Item(0)
            stNodeE_Orig = lstALLNodeObjects.Item(i).Item(1)

            ' Only the start node of each line is read here.
            If stNodeS_Orig.z < dblMinZ Then
                dblMinZ = stNodeS_Orig.z
            End If
            If stNodeS_Orig.z > dblMaxZ Then
                dblMaxZ = stNodeS_Orig.z
            End If
        Next
        'entweder oben oder unten, AddNodes dann se und mo berechnen und alle umrahmten linien auswählen. Dann schauen, dass das Profil stimmt. 
        For i As Long = 0 To lstAllNodes.Count - 1
            tbxInformation.AppendText("Nodes to check: " & lstAllNodes.Item(i) & vbCrLf)
        Next

        tbxInformation.AppendText(vbCrLf)
        For i As Long = 0 To lstAllNodes.Count - 1
            Dim stOriginalNodePosition As AxisVM.RNode
            Dim _bActualState As Boolean
            'If is zMin, Change to zMax
            AxisNodes.GetNode(lstAllNodes.Item(i), stNodeS)
            stOriginalNodePosition = stNodeS
            ' A node at the lower level is moved to dblMaxZ. Any other node is moved to dblMinZ,
            ' which assumes each slab sits at one of the two levels.
            If Math.Abs(stNodeS.z - dblMinZ) < dblTol Then
                stNodeS.z = dblMaxZ
            Else
                stNodeS.z = dblMinZ

            End If
            'Check if point exists
            Dim iResult As Long = AxisNodes.IndexOf(stNodeS.x, stNodeS.y, stNodeS.z, dblTol, 1)
            tbxInformation.AppendText("1) result (" & lstAllNodes.Item(i) & "): " & iResult & vbCrLf)
            ' If the moved position already holds an original node, the two slabs share this plan
            ' position, and the pair is recorded without adding a node.
            If lstOriginalNodes.Contains(iResult) Then
                lstReturn.Add(iResult)
                lstReturn.Add(lstAllNodes.Item(i))
                Continue For
            ElseIf iResult > 0 Then
                _bActualState = False
                Continue For
            End If
            AxisModel.BeginUpdate()
            _bActualState = True
            ' A new node is kept only if it lies on one of the other slab's lines, which
            ' SplitByNode then cuts in two.
            Dim iReturn As Long = AxisNodes.Add(stNodeS.x, stNodeS.y, stNodeS.z)
            AxisModel.EndUpdate()
            AxisNodes.GetNode(iReturn, stOriginalNodePosition)
            Dim NodeUsed As Boolean = False
            Dim stNodeS1, stNodeE1 As Long
            Dim bFound As Boolean = False
            For j As Long = 0 To lstNewStuff.Count - 1
                Dim stNewLine As AxisVM.RLineGeomData
                stNodeS1 = 0
                stNodeE1 = 0
                Dim un1 As Boolean = False
                Dim Index1 As Long = AxisLines.IndexOf(lstNewStuff(i).StartNode, lstNewStuff(i).EndNode)
                ' A positive result means the line was split. The two output values are then used
                ' as line indices for the halves, which replace the split line in lstNewStuff.
                ' Later nodes are then tested against the pieces.
                iResult = lstNewStuff(j).SplitByNode(iReturn, stNodeS1, stNodeE1)
                If iResult > 0 Then
                    NodeUsed = True
                    lstNewStuff.RemoveAt(j)
                    lstNewStuff.Add(AxisLines.Item(stNodeS1))
                    lstNewStuff.Add(AxisLines.Item(stNodeE1))
                    Exit For
                End If
            Next


            ' A new node that split no line is removed again, so nodes off the other slab's
            ' contour leave no trace.
            If Not NodeUsed And _bActualState Then
                AxisNodes.Delete(iReturn)
            Else
                tbxInformation.AppendText("New Node: " & iReturn & vbCrLf)
                lstReturn.Add(iReturn)
                lstReturn.Add(lstAllNodes.Item(i))
            End If
        Next i


        Return lstReturn

    End Function

    Private Function CheckLines(ByVal lstLines As List(Of Long)) As Boolean
        CheckLines = False
        Return True
    End Function

    ''' <summary>
    ''' Releases the AxisVM references only when UserResult is eurOK. After the domain-selection
    ''' button they remain set.
    ''' </summary>
    Private Sub Deckenabsatz_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If UserResult = EUserResult.eurOK Then
            'Destroy AxisVM Instance
            fAxApp.Visible = AxisVM.ELongBoolean.lbTrue
            AxisCatalog = Nothing
            AxisCrossSections = Nothing
            AxisDomains = Nothing
            AxisLines = Nothing
            AxisMaterials = Nothing
            AxisNodes = Nothing
            AxisModel = Nothing
            AxisModels = Nothing
            fAxApp = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Must be called before any button is used, because it binds every AxisVM collection the other
    ''' methods read.
    ''' </summary>
    Public Sub Setup()


        Dummy.Dummyfunction()

        ' Waits in 1 ms steps until AxisVM reports it has loaded. There is no time limit.
        Do While fAxApp.Loaded = 0
            System.Threading.Thread.Sleep(1)
        Loop

        AxisModels = fAxApp.Models
        ' Collections are 1-based, so this is the first model.
        AxisModel = AxisModels(1)
        AxisLines = AxisModel.Lines
        AxisNodes = AxisModel.Nodes
        AxisDomains = AxisModel.Domains
        AxisCrossSections = AxisModel.CrossSections
        AxisMaterials = AxisModel.Materials

        ' Records an undo point before any change, so the whole transition can be undone in
        ' AxisVM.
        AxisModel.SaveUndo(My.Resources.ResourceManager.GetString("title" & ResourceEnding))
        ' Setting SelectedItem raises cbSprache_SelectedIndexChanged, which sets ResourceEnding
        ' and relabels the form.
        If AxisModel.Settings.ProgramLanguage = AxisVM.ELanguage.lngGerman Then
            cbSprache.SelectedItem = "DE"
        ElseIf AxisModel.Settings.ProgramLanguage = AxisVM.ELanguage.lngFrench Then
            cbSprache.SelectedItem = "FR"
        ElseIf AxisModel.Settings.ProgramLanguage = AxisVM.ELanguage.lngItalian Then
            cbSprache.SelectedItem = "IT"
        ElseIf AxisModel.Settings.ProgramLanguage = AxisVM.ELanguage.lngHungarian Then
            cbSprache.SelectedItem = "HU"
        Else
            cbSprache.SelectedItem = "EN"
        End If
        AxisCatalog = fAxApp.Catalog
        Dim arrMaterialNames As Array = Nothing
        Dim iRet As Long = AxisCatalog.GetMaterialNames(CType(-84542731, AxisVM.ENationalDesignCode), arrMaterialNames)

        Dim iCode As Integer
        Dim stVersion As String
        Dim sCode As String

        ' The check runs only when the first returned entry is numeric. The form closes when
        ' CyvoTroInfo.ClosetoUpdate returns True.
        If IsNumeric(arrMaterialNames(1)) Then
            iCode = arrMaterialNames(1)
            sCode = arrMaterialNames(2)
            stVersion = fAxApp.Version.Substring(0, 2)
            If CyvoTroInfo.ClosetoUpdate(stVersion, sCode, iCode, CStr(fAxApp.FullExePath), ResourceEnding) Then
                Close()
            End If
        End If


        Dim lngNumberofMaterials As Long = AxisMaterials.Count
        ' The tooltip of each tree node stores the material UID, which btnGo_Click turns back into
        ' an index with get_IndexOfUID.
        For i As Long = 1 To lngNumberofMaterials
            trvMaterial.Nodes.Add(AxisMaterials(i).Name & "(" & AxisMaterials(i).NationalDesignName & ", " & AxisMaterials(i).NationalDesignCode & ")")
            trvMaterial.Nodes(trvMaterial.Nodes.Count - 1).ToolTipText = AxisMaterials.get_UID(i)
        Next

        UserResult = EUserResult.eurNothing
    End Sub

    Private Sub ChangeLanguage()
        Dim rm As System.Resources.ResourceManager = My.Resources.ResourceManager
        Me.Text = rm.GetString("title" & ResourceEnding)
        gbxWidth.Text = rm.GetString("Width" & ResourceEnding)
        grbMaterial.Text = rm.GetString("Material" & ResourceEnding)
        btnGo.Text = rm.GetString("Set" & ResourceEnding)
        btnStartSelection.Text = rm.GetString("Domains" & ResourceEnding)
        rm = Nothing
    End Sub
    Private Sub Deckenabsatz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dummy.Dummyfunction()
        UIHelper.ApplyTheme(Me)
        UserResult = EUserResult.eurOK

    End Sub

    ''' <summary>
    ''' Keeps exactly one material checked after a user selection. Selections with Action Unknown
    ''' are not user actions and leave the check marks unchanged.
    ''' </summary>
    Private Sub trvMaterial_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles trvMaterial.AfterSelect
        If e.Action <> TreeViewAction.Unknown Then
            For Each treenode As TreeNode In trvMaterial.Nodes
                treenode.Checked = False
            Next
            e.Node.Checked = True
        End If
    End Sub

    Private Sub btnStartSelection_Click(sender As Object, e As EventArgs) Handles btnStartSelection.Click
        UserResult = EUserResult.eurSelect
        Me.Close()
    End Sub

    Private Sub ButtonInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        CyvoTroInfo.ShowInfo(fAxApp.FullExePath, Me)
    End Sub

    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged
        ' Builds the suffix from the chosen code, such as "_FR", then reapplies all captions with
        ' it.
        ResourceEnding = "_" & cbSprache.SelectedItem
        ChangeLanguage()
    End Sub

    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        ' Opens the support link through the shell "start" command, so the default handler opens
        ' it.
        Call Process.Start("cmd", "/c start " & AppsResourceManager.GetSupportLink)
    End Sub
End Class
