' Builds the line-support reaction list that the form exports. It reads support forces from the
' AxisVM model for each checked leaf in tvLoadCases, and turns each selected support into a
' LineLoadParameterXML with start and end loads and shifted end coordinates. LoadLoadCases fills
' that tree from either load cases or load combinations, following rbNachLastfall and
' rbNachLastkomb. The leaf Tag values it stores are the ids that ReadLineSupportReactions later
' passes to AxForces, so the tree is rebuilt whenever that choice is clicked. ReadSelfWeightLine
' supplies a weight term that is added to Fz, or exported as separate entries alongside an
' additional load when a combo box selects the new-load-case item inserted by AddRemoveItemtoCbbs.
Imports AxisVM
Imports GeometRi
Imports Newtonsoft.Json

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the nine elements of an RMatrix3x3 position by position (eNM to aNM) into a new
    ''' MyMatrix3x3, with no transpose or scaling.
    ''' </summary>
    Function ConvertoToMatrix3x3(mymatrix As RMatrix3x3) As MyMatrix3x3
        Dim MyTestMatrix As New MyMatrix3x3

        MyTestMatrix.a11 = mymatrix.e11
        MyTestMatrix.a12 = mymatrix.e12
        MyTestMatrix.a13 = mymatrix.e13

        MyTestMatrix.a21 = mymatrix.e21
        MyTestMatrix.a22 = mymatrix.e22
        MyTestMatrix.a23 = mymatrix.e23

        MyTestMatrix.a31 = mymatrix.e31
        MyTestMatrix.a32 = mymatrix.e32
        MyTestMatrix.a33 = mymatrix.e33

        ConvertoToMatrix3x3 = MyTestMatrix
    End Function

    ''' <summary>
    ''' Returns one entry per selected line support and checked tree leaf whose force read succeeds,
    ''' followed by optional separate self-weight and additional-load entries.
    ''' </summary>
    Function ReadLineSupportReactions() As List(Of LineLoadParameterXML)
        ' The numeric labels before statements let Err.Erl in err_ report which step failed; any
        ' runtime error, including a non-numeric tbZusatzLine text in CDbl, abandons the whole
        ' list.
        On Error GoTo err_
        Dim LL_LoadCase As LineLoadParameterXML

        ' Entries are appended in a fixed order: all leaf-by-support results first, then
        ' self-weight entries, then additional-load entries.
        Dim myListLineLoadParameter As List(Of LineLoadParameterXML)
        myListLineLoadParameter = New List(Of LineLoadParameterXML)

        Dim n1 As Integer
        Dim n2 As Integer


        Dim pt1 As RPoint3d
        Dim pt2 As RPoint3d

        Dim LoadCaseNode As TreeNode

        Dim AxLineSupport As AxisVMLineSupport
        Dim LineSupportIndex As Integer
        Dim lng As Integer

        Dim LineIndex As Integer
        Dim AxLine As AxisVM.AxisVMLine

        Dim momid As Integer

        Dim chartLineSupportCount As Integer

        Dim AxForces As AxisVM.AxisVMForces

2:      AxForces = AxResults.Forces

3:      If rbAll.Checked = True Then
            chartLineSupportCount = AxLineSupports.Count
        Else
            ' Otherwise SelectedLineSupports is read from index 1 up to its UBound, so element 0
            ' is not used; with no selection the count is Nothing, which is 0 for an Integer, and
            ' none of the support loops run.
            If Not SelectedLineSupports Is Nothing Then
                chartLineSupportCount = UBound(SelectedLineSupports)
            Else
                chartLineSupportCount = Nothing
            End If
        End If

5:      For Each LoadCaseGroupNode As TreeNode In tvLoadCases.Nodes
6:          If LoadCaseGroupNode.Nodes.Count > 0 Then
7:              For Each LoadCaseNode In LoadCaseGroupNode.Nodes
8:                  If LoadCaseNode.Checked = True Then
9:                      For LineSupportIndex = 1 To chartLineSupportCount
                            If rbAll.Checked = True Then
                                lng = LineSupportIndex
                            Else
                                ' In selection mode lng is the stored support index, so a support
                                ' listed twice is exported twice.
                                lng = SelectedLineSupports(LineSupportIndex)
                            End If



                            AxLineSupport = AxLineSupports(lng)
                            ' GetNodeIds fills n1 and n2 by reference; their coordinates become
                            ' pt1 and pt2 and are later paired with the start and end sections
                            ' respectively.
                            AxLineSupports.GetNodeIds(lng, n1, n2)


101:                        LineIndex = AxLineSupport.LineId
102:                        AxLine = AxLines(LineIndex)
104:                        AxNodes.GetNodeCoord(n1, pt1)
106:                        AxNodes.GetNodeCoord(n2, pt2)

91:                         momid = AxLine.MemberID


110:                        Dim sectionLengths() As Integer = {AxLine.get_SectionCount(EAnalysisType.atLinearStatic)}
111:                        Dim sectionLowerBounds() As Integer = {1}
112:                        Dim sectionRxvalues As Array = Array.CreateInstance(GetType(RLineSupportForceValues), sectionLengths, sectionLowerBounds)
113:                        Dim sectionRyvalues As Array = Array.CreateInstance(GetType(Double), sectionLengths, sectionLowerBounds)

                            ' The arrays created above are 1-based, with one slot per section from
                            ' get_SectionCount for linear static analysis. The force call fills
                            ' sectionRxvalues with force records and sectionRyvalues with one
                            ' Double per section, which the loop below compares with 0 and
                            ' AxLine.Length.
                            Dim res As Integer
                            AxForces.AnalysisType = EAnalysisType.atLinearStatic
                            AxForces.LoadLevelOrTimeStep = 1
                            ' res starts negative so that when neither rbNachLastfall nor
                            ' rbNachLastkomb is checked, no force call is made and the check below
                            ' skips the support.
                            res = -1

114:                        If rbNachLastfall.Checked = True Then
11:                             AxForces.LoadCaseId = LoadCaseNode.Tag
116:                            res = AxForces.LineSupportForcesByLoadCaseId(lng, sectionRxvalues, sectionRyvalues)
                            Else
                                ' In combination mode LoadLoadCases tagged each leaf with its
                                ' AxLoadCombinations index, so Tag is sent as the combination id;
                                ' in load-case mode it is the AxLoadCases index.
                                If rbNachLastkomb.Checked = True Then
                                    AxForces.LoadCombinationId = LoadCaseNode.Tag
                                    res = AxForces.LineSupportForcesByLoadCombinationId(lng, sectionRxvalues, sectionRyvalues)
                                End If
                            End If

                            ' A negative result shows a message, and no entry is built for this
                            ' support.
                            If res < 0 Then
                                MsgBox(res & vbCrLf & "Error reading line forces")
                                Continue For
                            End If

117:
118:                        LL_LoadCase = New LineLoadParameterXML

12:                         LL_LoadCase.LoadCaseName = LoadCaseNode.Text

119:                        LL_LoadCase.LoadGroupName = LoadCaseGroupNode.Text

120:
121:
122:
123:
124:

1131:                       Dim selfweightlinelinesupport As Double = 0
132:                        If (cbEigengewichtLine.Checked And (LL_LoadCase.LoadCaseName = cbbEigengewichtLine.Items.Item(cbbEigengewichtLine.SelectedIndex))) Then

25:                             If AxLineSupports.get_HaveStiffnessCalcParams(lng) = ELongBoolean.lbTrue Then

                                    ' Self weight is added only when cbEigengewichtLine is
                                    ' checked, its combo box has this leaf's text selected, and
                                    ' the support reports stiffness parameters. A StiffnessResult
                                    ' of zero or less leaves it at 0, and only the Bottom wall
                                    ' thickness, material and height are used.
                                    Dim LineSupportStifflgnessCalcParams As AxisVM.RLineSupportStiffParams
                                    Dim StiffnessResult As Long
126:                                StiffnessResult = AxLineSupport.GetStiffnessCalcParams(LineSupportStifflgnessCalcParams)

127:                                If StiffnessResult > 0 Then
                                        Dim LineSupportWallThickness As Double
                                        Dim LineSupportMaterialID As Integer
                                        Dim LineSupportHeight As Double

128:                                    LineSupportWallThickness = LineSupportStifflgnessCalcParams.Bottom.WallThickness
129:                                    LineSupportMaterialID = LineSupportStifflgnessCalcParams.Bottom.CalcParams.MaterialId
130:                                    LineSupportHeight = LineSupportStifflgnessCalcParams.Bottom.CalcParams.Height


                                        ' For thickness 0.2, Rho 2500 and height 3 the product is
                                        ' 1500, so ReadSelfWeightLine returns -1.5 × G.
                                        selfweightlinelinesupport = ReadSelfWeightLine(LineSupportWallThickness, LineSupportMaterialID, LineSupportHeight)

                                    End If
                                End If

                            End If

134:                        Dim AdditionalLoad As Double = 0
135:                        If (cbZusatzLine.Checked And (LL_LoadCase.LoadCaseName = cbbZusatzLine.Items.Item(cbbZusatzLine.SelectedIndex))) Then
136:                            AdditionalLoad = -CDbl(Me.tbZusatzLine.Text)
137:
                            End If


                            ' Only end sections are used: a position within 0.01 of 0 fills Load
                            ' and P1, and one within 0.01 of AxLine.Length fills Load2 and P2. For
                            ' length 4 with sections at 0, 2 and 4, the middle one is ignored; if
                            ' several match one end the last wins, and an unmatched end keeps
                            ' LineLoadParameterXML's defaults.
                            For lc As Integer = 1 To UBound(sectionRyvalues)
                                If (System.Math.Abs(sectionRyvalues(lc) - 0) < 0.01) Then


                                    If cbRx.Checked = True Then
                                        LL_LoadCase.Load.Fx = sectionRxvalues(lc).Rx

                                    End If


                                    If cbRy.Checked = True Then
                                        LL_LoadCase.Load.Fy = sectionRxvalues(lc).Ry

                                    End If

13:                                 If cbRz.Checked = True Then
                                        ' Fz combines the reaction with both extra terms, e.g. Rz
                                        ' -10, self weight -1.5 and tbZusatzLine text 2 give -10 -
                                        ' 1.5 - 2 = -13.5; unchecked components keep their
                                        ' defaults.
                                        LL_LoadCase.Load.Fz = sectionRxvalues(lc).Rz + selfweightlinelinesupport + AdditionalLoad
                                    End If


                                    If cbRt.Checked = True Then
                                        LL_LoadCase.Load.Mx = sectionRxvalues(lc).Rxx

                                    End If


17:                                 LL_LoadCase.LineGeo.P1.x = pt1.x - ExpXDisplacement
18:                                 LL_LoadCase.LineGeo.P1.y = pt1.y - ExpYDisplacement
                                    ' Coordinates are shifted by the export displacement, e.g. x
                                    ' 12.0 with ExpXDisplacement 10.0 is written as 2.0; every
                                    ' entry in this method uses the same offset.
                                    LL_LoadCase.LineGeo.P1.z = pt1.z - ExpZDisplacement

                                End If

                                If (System.Math.Abs(sectionRyvalues(lc) - AxLine.Length) < 0.01) Then

                                    If cbRx.Checked = True Then
                                        LL_LoadCase.Load2.Fx = sectionRxvalues(lc).Rx

                                    End If


                                    If cbRy.Checked = True Then
                                        LL_LoadCase.Load2.Fy = sectionRxvalues(lc).Ry

                                    End If

141:                                If cbRz.Checked = True Then
                                        LL_LoadCase.Load2.Fz = sectionRxvalues(lc).Rz + selfweightlinelinesupport + AdditionalLoad

                                    End If


                                    If cbRt.Checked = True Then
                                        LL_LoadCase.Load2.Mx = sectionRxvalues(lc).Rxx
                                    End If


                                    LL_LoadCase.LineGeo.P2.x = pt2.x - ExpXDisplacement
140:                                LL_LoadCase.LineGeo.P2.y = pt2.y - ExpYDisplacement
                                    LL_LoadCase.LineGeo.P2.z = pt2.z - ExpZDisplacement

                                End If
                            Next

14:                         LL_LoadCase.MemberID = momid


142:                        LL_LoadCase.ExportType = EExportType.etLoadCase
19:                         myListLineLoadParameter.Add(LL_LoadCase)
                            ' A new LineLoadParameterXML is created for each support and leaf, so
                            ' dropping these references does not touch the entry already in the
                            ' list.
                            LL_LoadCase = Nothing
                            AxLine = Nothing
20:
                        Next
21:
                    End If
22:
                Next
23:
            End If
24:
        Next

        ' When the self-weight combo selects the new-load-case item, each selected support gets
        ' one more entry. It carries only the self weight as Fz at both ends, is named by
        ' tbEigengewichtLLoadCase, and has an empty group.
        If (cbEigengewichtLine.Checked And (cbbEigengewichtLine.Items.Item(cbbEigengewichtLine.SelectedIndex) = My.Resources.ResourceManager.GetString("str_neuerlastfall" & ResourceEnding))) Then

            For LineSupportIndex = 1 To chartLineSupportCount
                If rbAll.Checked = True Then
                    lng = LineSupportIndex
                Else
                    lng = SelectedLineSupports(LineSupportIndex)
                End If

                ' In this block and the next, the end nodes come from AxLine.StartNode and EndNode
                ' rather than GetNodeIds, and no forces are read.
                AxLineSupport = AxLineSupports(lng)
1001:           LineIndex = AxLineSupport.LineId
1002:           AxLine = AxLines(LineIndex)
1030:           n1 = AxLine.StartNode
1004:           AxNodes.GetNodeCoord(n1, pt1)
1005:           n2 = AxLine.EndNode
1006:           AxNodes.GetNodeCoord(n2, pt2)


                AxForces.AnalysisType = EAnalysisType.atLinearStatic
                AxForces.LoadLevelOrTimeStep = 1
                AxForces.LoadCaseId = 0

1014:

                Dim EG_LoadCase As LineLoadParameterXML
1018:           EG_LoadCase = New LineLoadParameterXML

10002:          EG_LoadCase.LoadCaseName = tbEigengewichtLLoadCase.Text

1019:           EG_LoadCase.LoadGroupName = ""

1020:
1021:
1022:
1023:
1024:
10131:          Dim eigengwicht As Double = 0
205:            If AxLineSupports.get_HaveStiffnessCalcParams(lng) = ELongBoolean.lbTrue Then
                    Dim LineSupportStifflgnessCalcParams As AxisVM.RLineSupportStiffParams
                    Dim StiffnessResult As Long
1026:               StiffnessResult = AxLineSupport.GetStiffnessCalcParams(LineSupportStifflgnessCalcParams)
1027:               If StiffnessResult > 0 Then
                        Dim LineSupportWallThickness As Double
                        Dim LineSupportMaterialID As Integer
                        Dim LineSupportHeight As Double

1028:                   LineSupportWallThickness = LineSupportStifflgnessCalcParams.Bottom.WallThickness
1209:                   LineSupportMaterialID = LineSupportStifflgnessCalcParams.Bottom.CalcParams.MaterialId
1300:                   LineSupportHeight = LineSupportStifflgnessCalcParams.Bottom.CalcParams.Height
                        ' eigengwicht stays 0 when the support has no stiffness parameters or
                        ' StiffnessResult is not positive, which gives an entry with zero Fz.
                        eigengwicht = ReadSelfWeightLine(LineSupportWallThickness, LineSupportMaterialID, LineSupportHeight)

                    End If
                End If

1003:           EG_LoadCase.Load.Fz = eigengwicht

10007:          EG_LoadCase.LineGeo.P1.x = pt1.x - ExpXDisplacement
1008:           EG_LoadCase.LineGeo.P1.y = pt1.y - ExpYDisplacement
                EG_LoadCase.LineGeo.P1.z = pt1.z - ExpZDisplacement

10004:          EG_LoadCase.Load2.Fz = eigengwicht

                EG_LoadCase.LineGeo.P2.x = pt2.x - ExpXDisplacement
1040:           EG_LoadCase.LineGeo.P2.y = pt2.y - ExpYDisplacement
                EG_LoadCase.LineGeo.P2.z = pt2.z - ExpZDisplacement


10041:
1042:           EG_LoadCase.ExportType = EExportType.etLoadCase

10009:          myListLineLoadParameter.Add(EG_LoadCase)

                EG_LoadCase = Nothing
2000:
            Next
        End If

        ' Same pattern for the additional load: each selected support gets an entry named by
        ' tbZusatzLLoadCase with Fz = -CDbl(tbZusatzLine.Text) at both ends, so text 2 gives -2.
        If (cbZusatzLine.Checked And (cbbZusatzLine.Items.Item(cbbZusatzLine.SelectedIndex) = My.Resources.ResourceManager.GetString("str_neuerlastfall" & ResourceEnding))) Then

            For LineSupportIndex = 1 To chartLineSupportCount
                If rbAll.Checked = True Then
                    lng = LineSupportIndex
                Else
                    lng = SelectedLineSupports(LineSupportIndex)
                End If


                AxLineSupport = AxLineSupports(lng)

10001:          LineIndex = AxLineSupport.LineId
100002:         AxLine = AxLines(LineIndex)
10030:          n1 = AxLine.StartNode
100004:         AxNodes.GetNodeCoord(n1, pt1)
10005:          n2 = AxLine.EndNode
100006:         AxNodes.GetNodeCoord(n2, pt2)


                AxForces.AnalysisType = EAnalysisType.atLinearStatic
                AxForces.LoadLevelOrTimeStep = 1
                AxForces.LoadCaseId = 0

10014:

                Dim Z_LoadCase As LineLoadParameterXML
10018:          Z_LoadCase = New LineLoadParameterXML
                Z_LoadCase.LoadCaseName = tbZusatzLLoadCase.Text

10019:          Z_LoadCase.LoadGroupName = ""


10304:          Dim AdditionalLoad As Double = 0

10306:          AdditionalLoad = -CDbl(Me.tbZusatzLine.Text)

10003:          Z_LoadCase.Load.Fz = AdditionalLoad


1000070:        Z_LoadCase.LineGeo.P1.x = pt1.x - ExpXDisplacement
10008:          Z_LoadCase.LineGeo.P1.y = pt1.y - ExpYDisplacement
                Z_LoadCase.LineGeo.P1.z = pt1.z - ExpZDisplacement


1000040:        Z_LoadCase.Load2.Fz = AdditionalLoad

                Z_LoadCase.LineGeo.P2.x = pt2.x - ExpXDisplacement
10400:          Z_LoadCase.LineGeo.P2.y = pt2.y - ExpYDisplacement
100401:         Z_LoadCase.LineGeo.P2.z = pt2.z - ExpZDisplacement


10420:          Z_LoadCase.ExportType = EExportType.etLoadCase

100090:         myListLineLoadParameter.Add(Z_LoadCase)

                Z_LoadCase = Nothing
20000:
            Next
        End If

46:     Return myListLineLoadParameter

' Reached only through On Error. After the message it returns the function's own return variable,
' which is never assigned, so callers get Nothing rather than the entries built so far.
err_:
        MsgBox("Error: " & Microsoft.VisualBasic.Err.Number & vbCrLf & "Description: " & Microsoft.VisualBasic.Err.Description & vbCrLf & "Error Line: " & Microsoft.VisualBasic.Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Return ReadLineSupportReactions
    End Function

    ''' <summary>
    ''' Returns a negated weight: cross-section aX × material Rho × CHeight × G / 1000. For aX 0.01,
    ''' Rho 7850 and CHeight 2, the product 157 / 1000 gives -0.157 × G.
    ''' </summary>
    Function ReadSelfWeightP(CrossSectionID As Integer, MaterialID As Integer, CHeight As Double) As Double

        On Error GoTo err_

1:      Dim AxMaterial As AxisVM.AxisVMMaterial = AxMaterials.Item(MaterialID)

2:
3:
        Dim AxCrossSection As AxisVM.AxisVMCrossSection
        AxCrossSection = AxCrossSections.Item(CrossSectionID)

4:      ReadSelfWeightP = -(AxCrossSection.aX * AxMaterial.Rho * CHeight * G / 1000)

5:
6:      AxMaterial = Nothing
7:      AxCrossSection = Nothing
        ' Exit Function keeps the normal path from falling into err_; after an error the message
        ' is shown and the function returns its default 0.
        Exit Function

err_:
        MsgBox("Error: " & Microsoft.VisualBasic.Err.Number & vbCrLf & "Description: " & Microsoft.VisualBasic.Err.Description & vbCrLf & "Error Line: " & Microsoft.VisualBasic.Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Same formula as ReadSelfWeightP with WThickness in place of the cross-section area; a failed
    ''' material lookup shows a message and returns 0.
    ''' </summary>
    Function ReadSelfWeightLine(WThickness As Double, MaterialID As Integer, WHeight As Double) As Double

        On Error GoTo err_

1:      Dim AxMaterial As AxisVM.AxisVMMaterial
2:      AxMaterial = AxMaterials.Item(MaterialID)


3:      ReadSelfWeightLine = -(WThickness * AxMaterial.Rho * WHeight * G / 1000)

4:      AxMaterial = Nothing
        Exit Function

err_:
        MsgBox("Error: " & Microsoft.VisualBasic.Err.Number & vbCrLf & "Description: " & Microsoft.VisualBasic.Err.Description & vbCrLf & "Error Line: " & Microsoft.VisualBasic.Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function


    ''' <summary>
    ''' Rebuilds tvLoadCases and clears the four combo boxes before re-adding the new-load-case
    ''' item. In load-case mode, each case goes under the group whose index equals its GroupID. In
    ''' combination mode, all combinations go under one node. Leaf tags are the ids that
    ''' ReadLineSupportReactions sends to AxForces.
    ''' </summary>
    Private Sub LoadLoadCases()
        On Error GoTo err_

11:     If tvLoadCases.Nodes IsNot Nothing Then tvLoadCases.Nodes.Clear()


        cbbEigengewichtLine.Items.Clear()
        cbbEigengewichtP.Items.Clear()
        cbbZusatzLine.Items.Clear()
        cbbZusatzPoint.Items.Clear()

        ' AddRemoveItemtoCbbs also selects index 0 in each emptied combo, which raises
        ' SelectedIndexChanged and updates the name text boxes.
        AddRemoveItemtoCbbs(My.Resources.ResourceManager.GetString("str_neuerlastfall" & ResourceEnding), True)

        Dim index As Integer
        Dim lctIdx As Integer
        Dim lcIdx As Integer
        Dim nodeItem As TreeNode
        Dim nodeItemGroup As TreeNode

12:     If rbNachLastfall.Checked = True Then
            ' loop through loadgroups
2:          For lctIdx = 0 To AxLoadGroups.Count
                ' The loop runs 0 To Count inclusive: index 0 is the fixed str_unabhangig1 node
                ' for cases with GroupID 0, and 1..Count are the AxLoadGroups items.
                If lctIdx = 0 Then
                    nodeItemGroup = tvLoadCases.Nodes.Add(My.Resources.ResourceManager.GetString("str_unabhangig1" & ResourceEnding))
                Else
                    nodeItemGroup = tvLoadCases.Nodes.Add(AxLoadGroups.Item(lctIdx).Name)
                End If

                nodeItemGroup.Tag = lctIdx
                ' Every group scans all load cases, and a case whose GroupID matches no index in
                ' 0..Count gets no node.
                For lcIdx = 1 To AxLoadCases.Count
3:                  If AxLoadCases.get_GroupID(lcIdx) = lctIdx Then

4:                      nodeItem = nodeItemGroup.Nodes.Add(AxLoadCases.get_Name(lcIdx))
                        nodeItem.Tag = lcIdx
                    End If
5:
                Next
            Next
        End If


55:     If rbNachLastkomb.Checked = True Then
56:         nodeItemGroup = tvLoadCases.Nodes.Add(My.Resources.ResourceManager.GetString("str_benutzerdefinierte" & ResourceEnding))
6:          For index = 1 To AxLoadCombinations.Count
7:
8:              nodeItem = nodeItemGroup.Nodes.Add(AxLoadCombinations.get_Name(index))
                nodeItem.Tag = index
9:
            Next
10:
        End If


        If tvLoadCases.Nodes.Count > 0 Then
            tvLoadCases.ExpandAll()
        End If

        Exit Sub

err_:
        MsgBox("Error: " & Microsoft.VisualBasic.Err.Number & vbCrLf & "Description: " & Microsoft.VisualBasic.Err.Description & vbCrLf & "Error Line: " & Microsoft.VisualBasic.Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)

    End Sub

    ''' <summary>
    ''' Wired to Click events. Auto combination disables the tree, while either other mode rebuilds
    ''' it so the leaf tags match the mode ReadLineSupportReactions reads with.
    ''' </summary>
    Private Sub rbKomb_CheckedChanged(sender As Object, e As EventArgs) Handles rbNachLastfall.Click, rbAutoKomb.Click, rbNachLastkomb.Click
        If rbAutoKomb.Checked = True Then
            tvLoadCases.Enabled = False
        Else
            tvLoadCases.Enabled = True
            LoadLoadCases()
        End If
    End Sub

    ''' <summary>
    ''' Each of these four handlers ties its combo box's visibility to its checkbox, then runs
    ''' cbb_SelectedIndexChanged for that combo, so unchecking also hides the matching name text
    ''' box.
    ''' </summary>
    Private Sub cbEigengewichtLine_CheckedChanged(sender As Object, e As EventArgs) Handles cbEigengewichtLine.CheckedChanged
        cbbEigengewichtLine.Visible = cbEigengewichtLine.Checked
        cbb_SelectedIndexChanged(cbbEigengewichtLine, Nothing)
    End Sub

    Private Sub cbZusatzLine_CheckedChanged(sender As Object, e As EventArgs) Handles cbZusatzLine.CheckedChanged
        cbbZusatzLine.Visible = cbZusatzLine.Checked
        cbb_SelectedIndexChanged(cbbZusatzLine, Nothing)
    End Sub

    Private Sub cbEigengewichtP_CheckedChanged(sender As Object, e As EventArgs) Handles cbEigengewichtP.CheckedChanged
        cbbEigengewichtP.Visible = cbEigengewichtP.Checked
        cbb_SelectedIndexChanged(cbbEigengewichtP, Nothing)
    End Sub

    Private Sub cbZusatzPoint_CheckedChanged(sender As Object, e As EventArgs) Handles cbZusatzPoint.CheckedChanged
        cbbZusatzPoint.Visible = cbZusatzPoint.Checked
        cbb_SelectedIndexChanged(cbbZusatzPoint, Nothing)
    End Sub

    ''' <summary>
    ''' A name text box is shown only while its combo box is visible and has the new-load-case item
    ''' selected; the Is comparisons route this shared handler to the right text box.
    ''' </summary>
    Private Sub cbb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbZusatzPoint.SelectedIndexChanged, cbbEigengewichtP.SelectedIndexChanged, cbbZusatzLine.SelectedIndexChanged, cbbEigengewichtLine.SelectedIndexChanged
        Dim myCB As ComboBox = sender
        If (myCB.Items.Item(myCB.SelectedIndex) = My.Resources.ResourceManager.GetString("str_neuerlastfall" & ResourceEnding)) And (myCB.Visible = True) Then
            If myCB Is Me.cbbEigengewichtLine Then Me.tbEigengewichtLLoadCase.Visible = True
            If myCB Is Me.cbbEigengewichtP Then Me.tbEigengewichtPLoadCase.Visible = True
            If myCB Is Me.cbbZusatzLine Then Me.tbZusatzLLoadCase.Visible = True
            If myCB Is Me.cbbZusatzPoint Then Me.tbZusatzPLoadCase.Visible = True

        Else
            If myCB Is Me.cbbEigengewichtLine Then Me.tbEigengewichtLLoadCase.Visible = False
            If myCB Is Me.cbbEigengewichtP Then Me.tbEigengewichtPLoadCase.Visible = False
            If myCB Is Me.cbbZusatzLine Then Me.tbZusatzLLoadCase.Visible = False
            If myCB Is Me.cbbZusatzPoint Then Me.tbZusatzPLoadCase.Visible = False
        End If

    End Sub

    Private Sub rbAuswahl_CheckedChanged(sender As Object, e As EventArgs) Handles rbAuswahl.CheckedChanged
        btnAuswahl.Visible = rbAuswahl.Checked
    End Sub

    Private Sub btnAuswahl_Click(sender As Object, e As EventArgs) Handles btnAuswahl.Click
        UserResult = EUserResult.eurSelDomains
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds or removes itemtext in all four combo boxes, then selects the first item in any box
    ''' without a selection; an existing selection is kept. Removing an item that is not present
    ''' leaves a box unchanged.
    ''' </summary>
    Sub AddRemoveItemtoCbbs(itemtext As String, add As Boolean)


        If add Then

            cbbEigengewichtLine.Items.Add(itemtext)
            cbbEigengewichtP.Items.Add(itemtext)
            cbbZusatzLine.Items.Add(itemtext)
            cbbZusatzPoint.Items.Add(itemtext)

        Else

            cbbEigengewichtLine.Items.Remove(itemtext)
            cbbEigengewichtP.Items.Remove(itemtext)
            cbbZusatzLine.Items.Remove(itemtext)
            cbbZusatzPoint.Items.Remove(itemtext)
        End If


        If Me.cbbEigengewichtLine.SelectedIndex < 0 Then
            Me.cbbEigengewichtLine.SelectedIndex = 0
        End If
        If Me.cbbEigengewichtP.SelectedIndex < 0 Then
            Me.cbbEigengewichtP.SelectedIndex = 0
        End If

        If Me.cbbZusatzLine.SelectedIndex < 0 Then
            Me.cbbZusatzLine.SelectedIndex = 0
        End If
        If Me.cbbZusatzPoint.SelectedIndex < 0 Then
            Me.cbbZusatzPoint.SelectedIndex = 0
        End If

    End Sub

End Class
