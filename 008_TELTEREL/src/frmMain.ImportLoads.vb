' Moves loads between an AxisVM model and a JSON .telterel file. For export, btnExport_Click reads
' the nodal and line support reactions of the open model and adds a hull load panel. It then
' serializes the shared XMlLoads object. For import, SetLoadPanels creates the load panels and
' fills LoadPanelsIDs or sets UseExistingLoadPanels; SetPointLoads later reads both to place
' concentrated loads. SetLineLoads and SetPointLoads map each imported load case through
' LoadCasesOrganization, where LoadCaseinModel -1 means skip and 0 means create a case, and they
' shift all coordinates by ImpX/Y/ZDisplacement. btnCancel_Click resets that mapping, and
' Button1_Click runs it before each import.
Imports System.Math
Imports AxisVM
Imports Welravik.Apps.Core
Imports Newtonsoft.Json

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns each line load into constant loads that each keep one sign. A line whose end values
    ''' share a sign becomes one line with their mean. A line whose sign changes is cut at the zero
    ''' point into two lines. The lines keep their member, geometry (z too) and Fx, Fy and Mx, which are
    ''' interpolated at the zero point. The input list is emptied, and the output keeps input order.
    ''' </summary>
    Public Function SplitLinesPosNeg(ByVal LLines As List(Of LineLoadParameterXML)) As List(Of LineLoadParameterXML)
        ' Results are appended in input order. A split line adds its start half first, then its
        ' end half.
        Dim SplitLinesList As New List(Of LineLoadParameterXML)
        Dim i As Integer = 0

        ' i stays 0: each pass handles and removes the head of LLines, so the loop ends when the
        ' input list is empty.
        While LLines.Count > 0
            Dim vector As RPoint3d
            Dim lLength As Double = 0
            Dim Fz As Double
            Dim Node1 As RPoint3d, Node2 As RPoint3d

            Dim NewLLine As New LineLoadParameterXML

            ' And binds tighter than Or, so this reads (both ≥ 0) Or (both ≤ 0). A zero end counts
            ' as either sign, so a line from 0 to -5 is not split. In the Else branch one end is
            ' strictly positive and the other strictly negative, so Load2.Fz - Load.Fz is never
            ' zero there.
            If LLines.Item(i).Load.Fz >= 0 And LLines.Item(i).Load2.Fz >= 0 Or LLines.Item(i).Load.Fz <= 0 And LLines.Item(i).Load2.Fz <= 0 Then
                NewLLine.ExportType = LLines.Item(i).ExportType
                NewLLine.LoadCaseName = LLines.Item(i).LoadCaseName
                NewLLine.LoadGroupName = LLines.Item(i).LoadGroupName

                NewLLine.MemberID = LLines.Item(i).MemberID
                NewLLine.LineGeo = LLines.Item(i).LineGeo
                NewLLine.Load = LLines.Item(i).Load
                NewLLine.Load2 = LLines.Item(i).Load2

                Node1.x = NewLLine.LineGeo.P1.x
                Node1.y = NewLLine.LineGeo.P1.y
                Node1.z = NewLLine.LineGeo.P1.z
                Node2.x = NewLLine.LineGeo.P2.x
                Node2.y = NewLLine.LineGeo.P2.y
                Node2.z = NewLLine.LineGeo.P2.z

                lLength = Sqrt((Node2.z - Node1.z) ^ 2 + (Node2.x - Node1.x) ^ 2 + (Node2.y - Node1.y) ^ 2)
                vector = CalculateVector(Node1, Node2)

                ' Total load is mean times length, and the division below gives back the mean:
                ' ends 2 and 6 become 4 at both ends on any length. With zero length the ends keep
                ' their own values.
                Fz = (LLines.Item(i).Load.Fz + LLines.Item(i).Load2.Fz) / 2 * lLength

                If lLength > 0 Then
                    NewLLine.Load.Fz = (Fz / lLength)
                    NewLLine.Load2.Fz = (Fz / lLength)
                End If

                SplitLinesList.Add(NewLLine)
                LLines.RemoveAt(i)
            Else
                ' Zero point by linear interpolation of Fz, x0 = P1.x + (P2.x - P1.x)·t. Example:
                ' x from 0 to 8 with Fz 2 and -6 gives 0 - (8 / -8)·2 = 2, so t = 0.25. If x
                ' changes by no more than dtol, P2.x is kept.
                Dim SplitPointX As Double = LLines.Item(i).LineGeo.P2.x
                If Abs(LLines.Item(i).LineGeo.P2.x - LLines.Item(i).LineGeo.P1.x) > dtol Then
                    SplitPointX = LLines.Item(i).LineGeo.P1.x - ((LLines.Item(i).LineGeo.P2.x - LLines.Item(i).LineGeo.P1.x) / (LLines.Item(i).Load2.Fz - LLines.Item(i).Load.Fz) * LLines.Item(i).Load.Fz)
                End If

                ' Same interpolation for y. A line running along x keeps P2.y here, which equals
                ' P1.y within dtol.
                Dim SplitPointY As Double = LLines.Item(i).LineGeo.P2.y
                If Abs(LLines.Item(i).LineGeo.P2.y - LLines.Item(i).LineGeo.P1.y) > dtol Then
                    SplitPointY = LLines.Item(i).LineGeo.P1.y - ((LLines.Item(i).LineGeo.P2.y - LLines.Item(i).LineGeo.P1.y) / (LLines.Item(i).Load2.Fz - LLines.Item(i).Load.Fz) * LLines.Item(i).Load.Fz)
                End If
                ' The fraction along the line at the zero point, for z and the other components there.
                Dim t As Double = LLines.Item(i).Load.Fz / (LLines.Item(i).Load.Fz - LLines.Item(i).Load2.Fz)

                NewLLine.ExportType = LLines.Item(i).ExportType
                NewLLine.LoadCaseName = LLines.Item(i).LoadCaseName
                NewLLine.LoadGroupName = LLines.Item(i).LoadGroupName
                NewLLine.MemberID = LLines.Item(i).MemberID
                NewLLine.LineGeo.LineType = LLines.Item(i).LineGeo.LineType
                NewLLine.LineGeo.P1 = LLines.Item(i).LineGeo.P1
                ' The first half runs from P1 to the zero point. z is placed with t directly
                ' instead of a dtol test.
                NewLLine.LineGeo.P2.x = SplitPointX
                NewLLine.LineGeo.P2.y = SplitPointY
                NewLLine.LineGeo.P2.z = LLines.Item(i).LineGeo.P1.z + (LLines.Item(i).LineGeo.P2.z - LLines.Item(i).LineGeo.P1.z) * t
                NewLLine.Load = LLines.Item(i).Load
                ' End load of the first half has every component interpolated at t. With Fz 2 and
                ' -6 and t = 0.25, Fz there is 2·0.75 + (-6)·0.25 = 0.
                NewLLine.Load2 = LLines.Item(i).Load * (1 - t) + LLines.Item(i).Load2 * t

                Node1.x = NewLLine.LineGeo.P1.x
                Node1.y = NewLLine.LineGeo.P1.y
                Node1.z = NewLLine.LineGeo.P1.z
                Node2.x = NewLLine.LineGeo.P2.x
                Node2.y = NewLLine.LineGeo.P2.y
                Node2.z = NewLLine.LineGeo.P2.z

                lLength = Sqrt((Node2.z - Node1.z) ^ 2 + (Node2.x - Node1.x) ^ 2 + (Node2.y - Node1.y) ^ 2)
                vector = CalculateVector(Node1, Node2)
                ' Mean of the start value and the zero at the split: start Fz 2 becomes 1 on both
                ' ends of the first half.
                Fz = (LLines.Item(i).Load.Fz + 0) / 2 * lLength

                If lLength > 0 Then
                    NewLLine.Load.Fz = (Fz / lLength)
                    NewLLine.Load2.Fz = (Fz / lLength)
                End If

                SplitLinesList.Add(NewLLine)

                NewLLine = New LineLoadParameterXML
                NewLLine.ExportType = LLines.Item(i).ExportType
                NewLLine.LoadCaseName = LLines.Item(i).LoadCaseName
                NewLLine.LoadGroupName = LLines.Item(i).LoadGroupName
                NewLLine.MemberID = LLines.Item(i).MemberID
                NewLLine.LineGeo.LineType = LLines.Item(i).LineGeo.LineType
                ' The second half starts exactly where the half just added ends, so the two pieces
                ' meet without a gap.
                NewLLine.LineGeo.P1 = SplitLinesList.Last().LineGeo.P2
                NewLLine.LineGeo.P2 = LLines.Item(i).LineGeo.P2
                NewLLine.Load = LLines.Item(i).Load * (1 - t) + LLines.Item(i).Load2 * t
                NewLLine.Load2 = LLines.Item(i).Load2

                Node1.x = NewLLine.LineGeo.P1.x
                Node1.y = NewLLine.LineGeo.P1.y
                Node1.z = NewLLine.LineGeo.P1.z
                Node2.x = NewLLine.LineGeo.P2.x
                Node2.y = NewLLine.LineGeo.P2.y
                Node2.z = NewLLine.LineGeo.P2.z

                lLength = Sqrt((Node2.z - Node1.z) ^ 2 + (Node2.x - Node1.x) ^ 2 + (Node2.y - Node1.y) ^ 2)
                vector = CalculateVector(Node1, Node2)
                ' Mean of the zero at the split and the end value: end Fz -6 becomes -3 on both
                ' ends of the second half.
                Fz = (0 + LLines.Item(i).Load2.Fz) / 2 * lLength

                If lLength > 0 Then
                    NewLLine.Load.Fz = (Fz / lLength)
                    NewLLine.Load2.Fz = (Fz / lLength)
                End If

                SplitLinesList.Add(NewLLine)
                ' The input item is removed only now, because both halves read LLines(i).
                LLines.RemoveAt(i)
            End If

        End While
        Return SplitLinesList
    End Function

    ''' <summary>
    ''' Replaces both Fz ends of every line load in XMlLoads by their mean, without splitting: ends
    ''' 4 and -2 both become 1. Fx, Fy and Mx keep their end values.
    ''' </summary>
    Public Sub CalculateMedianofLines()
        Dim tmpFz As Double
        For i = 0 To XMlLoads.LineLoads.Count - 1
            tmpFz = (XMlLoads.LineLoads(i).Load.Fz + XMlLoads.LineLoads(i).Load2.Fz) / 2
            XMlLoads.LineLoads(i).Load.Fz = tmpFz
            XMlLoads.LineLoads(i).Load2.Fz = tmpFz
        Next
    End Sub

    ''' <summary>
    ''' True when the dot product is within dtol of +1 or -1, so opposite directions also count:
    ''' (1,0,0) and (-1,0,0) give -1 and return true. Only unit vectors give a plain direction test;
    ''' (2,0,0) and (1,0,0) give 2 and return false.
    ''' </summary>
    Public Function VectorsareSameDirection(Node1 As RPoint3d, Node2 As RPoint3d) As Boolean
        Dim ScalarProduct As Double = Node1.x * Node2.x + Node1.y * Node2.y + Node1.z * Node2.z
        Return Abs(Abs(ScalarProduct) - 1) < dtol
    End Function

    ''' <summary>
    ''' Resets the import state: empties the load grid and the choices of its load case and load
    ''' group columns. It also sets every case mapping to -1, which makes SetLineLoads and
    ''' SetPointLoads skip loads of that case.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        'Hier wird die Funktion beendet.
        On Error GoTo ErrorHandler

2:      dgLoads.Rows.Clear()
        Dim LoadCaseTemplate As DataGridViewComboBoxColumn = CType(dgLoads.Columns("clLoadCase"), DataGridViewComboBoxColumn)
        Dim LoadgroupTemplate As DataGridViewComboBoxColumn = CType(dgLoads.Columns("clLoadgroup"), DataGridViewComboBoxColumn)
        LoadCaseTemplate.Items.Clear()
        LoadgroupTemplate.Items.Clear()

        If Not LoadCasesOrganization Is Nothing Then
1:          Panel1.Visible = False
3:          For i = 0 To LoadCasesOrganization.Count - 1
4:              LoadCasesOrganization(i).LoadCaseinModel = -1
5:
            Next
        End If
        ' Reached only without error. The handler below leaves UserResult unchanged and calls
        ' DisconnectAxisVMVariables instead.
        UserResult = EUserResult.eurCancel
        Exit Sub
ErrorHandler:
        ' The numeric labels in the body let Err.Erl report the last label passed before the
        ' error.
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)

        DisconnectAxisVMVariables()
    End Sub

    ''' <summary>
    ''' Creates one AxisVM load panel per imported panel from its boundary lines, shifted by the
    ''' import displacement. Ids above zero go to LoadPanelsIDs. Any id of zero or less sets
    ''' UseExistingLoadPanels, after which SetPointLoads tries all panels of the model instead of
    ''' that list. It therefore has to run before SetPointLoads.
    ''' </summary>
    Public Sub SetLoadPanels(ByVal LoadPanels As List(Of LoadPanelParameterXML))
        On Error GoTo ErrorHandler

        Dim LoadPanelLines As AxisVMLines3d
        Dim LoadPanelLine As RLine3d
        Dim LoadPanelID As Integer
        Dim AxisVMObjectCreator As AxisVMObjectCreator = AxApp.ObjectCreator

        For i = 0 To LoadPanels.Count - 1
            LoadPanelLines = New AxisVMLines3d
            ' The collection comes from the model's object creator and replaces the instance made
            ' on the line above.
            LoadPanelLines = AxisVMObjectCreator.NewLines3d()
1:          For j = 0 To LoadPanels(i).LinesInfo.Count - 1
                LoadPanelLine = New RLine3d
3:              LoadPanelLine = MyLine3DtoAxisLine3D(LoadPanels(i).LinesInfo(j))
4:              LoadPanelLines.Add(LoadPanelLine)
6:              LoadPanelLine = Nothing
            Next
            LoadPanelID = AxLoadPanels.AddFromPolygon(LoadPanelLines)
            If LoadPanelID > 0 Then
                LoadPanelsIDs.Add(LoadPanelID)
            Else
                UseExistingLoadPanels = True
            End If
            LoadPanelLines = Nothing
        Next
        AxisVMObjectCreator = Nothing
        Exit Sub
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Sub

    ''' <summary>
    ''' Maps every line type other than StraightLine to a circle arc and sets only P1 and P2, each
    ''' shifted by the import displacement. For example, ImpXDisplacement 10 turns P1.x 2 into 12.
    ''' </summary>
    Public Function MyLine3DtoAxisLine3D(ByVal MyLine As MyLine3D) As RLine3d
        Dim AxisLine3D As New RLine3d
        If MyLine.LineType = MyELine3dType.StraightLine Then
            AxisLine3D.LineType = ELine3dType.ltStraightLine3d
        Else
            AxisLine3D.LineType = ELine3dType.ltCircleArc3d
        End If

        AxisLine3D.P1.x = ImpXDisplacement + MyLine.P1.x
        AxisLine3D.P1.y = ImpYDisplacement + MyLine.P1.y
        AxisLine3D.P1.z = ImpZDisplacement + MyLine.P1.z
        AxisLine3D.P2.x = ImpXDisplacement + MyLine.P2.x
        AxisLine3D.P2.y = ImpYDisplacement + MyLine.P2.y
        AxisLine3D.P2.z = ImpZDisplacement + MyLine.P2.z

        Return AxisLine3D
    End Function

    ''' <summary>
    ''' Adds each valid line load as an AxisVM load panel polyline with one segment, in the global
    ''' system with normal (0,0,1). Loads whose case maps to -1 are skipped. So are loads with Fz
    ''' zero at both ends, even when Fx, Fy or Mx are nonzero. An exception ends the whole loop
    ''' after one message.
    ''' </summary>
    Public Sub SetLineLoads(ByVal LLoads As List(Of LineLoadParameterXML))
        Dim LCName As String
        Dim LcId As Integer
        Dim LineLoadPanel As RLoadPanelPolyLine
        Dim LoadLines As AxisVMLines3d

        Dim Line As RLine3d
        Try
1:
2:
3:
4:          Dim ZImpDisplacement As Double = nudImpZ.Value
5:
6:          Dim AxisVMObjectCreator As AxisVMObjectCreator = AxApp.ObjectCreator
7:          For i = 0 To LLoads.Count - 1
8:
9:              Dim ML As LineLoadParameterXML = LLoads.Item(i)

                ' Valid loads get their case mapping by imported case name. LoadCaseinModel 0
                ' creates a case named NewName, placed in the LoadGroupinModel group when that is
                ' nonzero. A negative id from Add is replaced by the last case with that name,
                ' scanning 1 to Count. LcId is not written back to myLC, so every load of such a
                ' case repeats this step.
                If ML.IsValid = False Then Continue For
10:             Dim myLC As LoadCaseOrganization
11:             myLC = LoadCasesOrganization.Find(Function(it) it.ImportedLoadCase = ML.LoadCaseName)
12:             If Not myLC.LoadCaseinModel = -1 And (Not ML.Load.Fz = 0 Or Not ML.Load2.Fz = 0) Then
13:
14:
15:                 If myLC.LoadCaseinModel = 0 Then
16:                     If myLC.LoadGroupinModel = 0 Then
17:                         LcId = AxLoadCases.Add(myLC.NewName, ELoadCaseType.lctStandard)
18:
                        Else
19:                         LcId = AxLoadCases.AddWithGroup(myLC.NewName, ELoadCaseType.lctStandard, myLC.LoadGroupinModel)
20:
                        End If
21:                     If LcId < 0 Then
22:                         For k = 1 To AxLoadCases.Count
23:                             If AxLoadCases.get_Name(k) = myLC.NewName Then
24:                                 LcId = k
25:
                                End If
26:
                            Next
27:
                        End If
28:                     LineLoadPanel.LoadCaseId = LcId
29:
                    Else
30:                     LineLoadPanel.LoadCaseId = myLC.LoadCaseinModel
31:
                    End If
32:                 LineLoadPanel.DistributionType = EDistributionType.dtGlobal
33:
39:                 LineLoadPanel.Nx = 0
40:                 LineLoadPanel.Ny = 0
41:                 LineLoadPanel.Nz = 1
42:                 LoadLines = New AxisVMLines3d
43:                 LoadLines = AxisVMObjectCreator.NewLines3d()
                    ' Each load gets a new segment, always straight, whatever ML.LineGeo.LineType
                    ' holds.
                    Line = New RLine3d
44:
45:                 Line.LineType = ELine3dType.ltStraightLine3d
                    ' Values ending in 1 come from Load and belong to P1; values ending in 2 come
                    ' from Load2 and belong to P2.
                    LineLoadPanel.px1 = ML.Load.Fx
34:                 LineLoadPanel.py1 = ML.Load.Fy
46:                 LineLoadPanel.pz1 = ML.Load.Fz
                    LineLoadPanel.pm1 = ML.Load.Mx
47:                 Line.P1.x = ML.LineGeo.P1.x + ImpXDisplacement
48:                 Line.P1.y = ML.LineGeo.P1.y + ImpYDisplacement

                    LineLoadPanel.px2 = ML.Load2.Fx
                    LineLoadPanel.py2 = ML.Load2.Fy
49:                 LineLoadPanel.pz2 = ML.Load2.Fz
                    LineLoadPanel.pm2 = ML.Load2.Mx
50:                 Line.P2.x = ML.LineGeo.P2.x + ImpXDisplacement
51:                 Line.P2.y = ML.LineGeo.P2.y + ImpYDisplacement
52:                 Line.P1.z = ML.LineGeo.P1.z + ImpZDisplacement
53:                 Line.P2.z = ML.LineGeo.P2.z + ImpZDisplacement
                    ' Only segments whose displaced end points differ, by exact comparison, are
                    ' added. On a negative id the message lists every load, geometry and
                    ' displacement value.
                    If Not Line.P1.x = Line.P2.x Or Not Line.P1.y = Line.P2.y Or Not Line.P1.z = Line.P2.z Then
54:                     LoadLines.Add(Line)
55:
56:                     Dim id As Integer = AxLoads.AddLoadPanelPolyLine(LoadLines, LineLoadPanel)
57:                     If id < 0 Then
58:                         MsgBox(id & vbCrLf & "Error adding line load" & vbCrLf & "LoadCaseID = " & LineLoadPanel.LoadCaseId & vbCrLf & "Load Info:" & vbCrLf & "px1 = " & LineLoadPanel.px1 & vbCrLf & "py1 = " & LineLoadPanel.py1 & vbCrLf & "pz1 = " & LineLoadPanel.pz1 & vbCrLf & "pm1 = " & LineLoadPanel.pm1 & vbCrLf & "px2 = " & LineLoadPanel.px2 & vbCrLf & "py2 = " & LineLoadPanel.py2 & vbCrLf & "pz2 = " & LineLoadPanel.pz2 & vbCrLf & "pm2 = " & LineLoadPanel.pm2 & vbCrLf & "Line Geometry:" & vbCrLf & "P1.x = " & Line.P1.x & vbCrLf & "P1.y = " & Line.P1.y & vbCrLf & "P1.z = " & Line.P1.z & vbCrLf & "P2.x = " & Line.P2.x & vbCrLf & "P2.y = " & Line.P2.y & vbCrLf & "P2.z = " & Line.P2.z & vbCrLf & "Displacements:" & vbCrLf & "ImpXDisplacement = " & ImpXDisplacement & vbCrLf & "ImpYDisplacement = " & ImpYDisplacement & vbCrLf & "ImpZDisplacement = " & ImpZDisplacement)
60:
                        End If
                    End If
61:                 LoadLines = Nothing
62:                 Line = Nothing
63:
                End If
            Next i
        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed inside the Try block.
            MsgBox(ex.StackTrace & vbCrLf & "Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name & vbCrLf)
        End Try

    End Sub

    ''' <summary>
    ''' Adds imported nodal loads. Loads whose Mz rounds to nonzero go on a new node as a nodal
    ''' force. All others become concentrated loads on a load panel.
    ''' </summary>
    Public Sub SetPointLoads(ByVal PLoads As List(Of NodeLoadParameterXML))
        Try
3:          Dim ZImpDisplacement As Double = nudImpZ.Value
            Dim PT As RPoint3d
            Dim PID As Integer
            Dim ErrorNo As Integer
4:          For PLNo As Integer = 0 To PLoads.Count - 1
5:
6:              Dim ML As NodeLoadParameterXML
7:              ML = PLoads.Item(PLNo)
                ' For reactions, the force and moment vectors are rotated by the inverse of the
                ' rotation built from ML.TrMatrix. The results overwrite the six components of
                ' ML.Load.
                If ML.NodalLoadType = LoadType.ltReaction Then
                    Dim AxisVMLoadVectorU As New GeometRi.Vector3d(ML.Load.Fx, ML.Load.Fy, ML.Load.Fz)
                    Dim AxisVMLoadVectorM As New GeometRi.Vector3d(ML.Load.Mx, ML.Load.My, ML.Load.Mz)
                    Dim MirrorRot As GeometRi.Rotation = New GeometRi.Rotation(ConvertToMatrix3d(ML.TrMatrix)).Inverse
                    Dim GeometriVectorU As GeometRi.Vector3d = AxisVMLoadVectorU.Rotate(MirrorRot)
                    Dim GeometriVectorM As GeometRi.Vector3d = AxisVMLoadVectorM.Rotate(MirrorRot)

                    ML.Load.Fx = GeometriVectorU.X
                    ML.Load.Fy = GeometriVectorU.Y
                    ML.Load.Fz = GeometriVectorU.Z
                    ML.Load.Mx = GeometriVectorM.X
                    ML.Load.My = GeometriVectorM.Y
                    ML.Load.Mz = GeometriVectorM.Z
                End If
                Dim myLC As LoadCaseOrganization
                myLC = LoadCasesOrganization.Find(Function(it) it.ImportedLoadCase = ML.LoadCaseName)
                Dim LcId As Integer
                ' The case is resolved, and possibly created, before the -1 and zero-load check
                ' below, so a case can be added for a load that is then skipped. Creation and name
                ' scan follow the same rule as in SetLineLoads.
                If myLC.LoadCaseinModel = 0 Then
                    If myLC.LoadGroupinModel = 0 Then
                        LcId = AxLoadCases.Add(myLC.NewName, ELoadCaseType.lctStandard)
                    Else
                        LcId = AxLoadCases.AddWithGroup(myLC.NewName, ELoadCaseType.lctStandard, myLC.LoadGroupinModel)
                    End If
                    If LcId < 0 Then
                        For i = 1 To AxLoadCases.Count
                            If AxLoadCases.get_Name(i) = myLC.NewName Then
                                LcId = i
                            End If
                        Next
                    End If
                Else
                    LcId = myLC.LoadCaseinModel
                End If
                ' Loads of cases mapped to -1 stop here, so the LcId of -1 from the Else above is
                ' never sent.
                If Not myLC.LoadCaseinModel = -1 And ML.Load <> 0 Then
                    ' The choice uses Mz rounded to 5 decimals: Mz 0.000004 rounds to 0 and goes
                    ' to a load panel, while Mz 0.00001 needs a node. All sent components are
                    ' rounded the same way.
                    If Not Round(ML.Load.Mz, 5) = 0 Then
                        Dim NodeID As Integer
                        ' A new node at the displaced position carries the nodal force.
                        NodeID = AxNodes.Add(ML.Node.x + ImpXDisplacement, ML.Node.y + ImpYDisplacement, ML.Node.z + ImpZDisplacement)
9:                      Dim NodalLoad As RLoadNodalForce
                        NodalLoad.Fx = Round(ML.Load.Fx, 5)
                        NodalLoad.Fy = Round(ML.Load.Fy, 5)
                        NodalLoad.Fz = Round(ML.Load.Fz, 5)
                        NodalLoad.Mx = Round(ML.Load.Mx, 5)
                        NodalLoad.My = Round(ML.Load.My, 5)
                        NodalLoad.Mz = Round(ML.Load.Mz, 5)
                        NodalLoad.LoadCaseId = LcId
                        NodalLoad.NodeId = NodeID
                        Dim Ret As Integer = AxLoads.AddNodalForce(NodalLoad)
                        If Not Ret > 0 Then
171:                        MsgBox(ErrorNo & vbCrLf & "Error adding nodal load" & vbCrLf & "NodeID = " & NodeID & vbCrLf & "LoadCaseID = " & NodalLoad.LoadCaseId)
181:
                        End If
                    Else
                        Dim LoadPanelFiniteNodalLoad As RLoadPanelConcentrated
                        Dim LoadPanelFiniteNodalLoadAdded As Boolean = False
                        LoadPanelFiniteNodalLoad.Fx = Round(ML.Load.Fx, 5)
                        LoadPanelFiniteNodalLoad.Fy = Round(ML.Load.Fy, 5)
                        LoadPanelFiniteNodalLoad.Fz = Round(ML.Load.Fz, 5)
                        LoadPanelFiniteNodalLoad.Mx = Round(ML.Load.Mx, 5)
                        LoadPanelFiniteNodalLoad.My = Round(ML.Load.My, 5)
                        LoadPanelFiniteNodalLoad.Mz = Round(ML.Load.Mz, 5)
11:                     LoadPanelFiniteNodalLoad.x = ML.Node.x + ImpXDisplacement
12:                     LoadPanelFiniteNodalLoad.y = ML.Node.y + ImpYDisplacement
13:                     LoadPanelFiniteNodalLoad.z = ML.Node.z + ImpZDisplacement
                        LoadPanelFiniteNodalLoad.LoadCaseId = LcId
                        ' Tries the ids stored by SetLoadPanels in order and stops at the first
                        ' return above zero. If a panel creation failed there, it tries every
                        ' panel 1 to Count of the model instead.
                        If Not UseExistingLoadPanels Then
                            For k = 0 To LoadPanelsIDs.Count - 1
                                LoadPanelFiniteNodalLoad.LoadPanelId = LoadPanelsIDs(k)
15:                             ErrorNo = AxLoads.AddLoadPanelConcentrated(LoadPanelFiniteNodalLoad)
16:                             If ErrorNo > 0 Then
17:                                 LoadPanelFiniteNodalLoadAdded = True
                                    Exit For
                                End If
                            Next
                        Else
                            For k = 1 To AxLoadPanels.Count
                                LoadPanelFiniteNodalLoad.LoadPanelId = k
                                ErrorNo = AxLoads.AddLoadPanelConcentrated(LoadPanelFiniteNodalLoad)
                                If ErrorNo > 0 Then
                                    LoadPanelFiniteNodalLoadAdded = True
                                    Exit For
                                End If
                            Next
                        End If
                        ' The message appears only when no panel accepted the load. ErrorNo then
                        ' holds the last return value.
                        If Not LoadPanelFiniteNodalLoadAdded Then
                            MsgBox(ErrorNo & vbCrLf & "Error adding nodal load" & vbCrLf & "LoadCaseID = " & LoadPanelFiniteNodalLoad.LoadCaseId)
                        End If
                    End If
                End If

            Next
        Catch ex As Exception
            MsgBox(ex.StackTrace & vbCrLf & "Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name & vbCrLf)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a .telterel file, starting in the model's folder. It then resets the form
    ''' through btnCancel_Click and runs btnImport_Click. The path box changes only when a name came
    ''' back, but the import runs on any OK.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.DefaultExt = ".telterel"
        OpenFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(AxModel.FileName)
        OpenFileDialog1.Filter = "TELTEREL files (*.telterel)|*.telterel|All files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 0
        OpenFileDialog1.FileName = ""
        Dim dlgResult As DialogResult = OpenFileDialog1.ShowDialog

        If dlgResult = Windows.Forms.DialogResult.OK Then
            If Not OpenFileDialog1.FileName = "" Then
                tbFileNameImport.Text = OpenFileDialog1.FileName
            End If
            ' The reset comes first so that old grid rows and case mappings do not mix with the
            ' new import.
            Call btnCancel_Click(btnCancel, Nothing)
            Call btnImport_Click(btnImport, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Writes support reactions and a hull load panel as JSON to a .telterel file. At least one linear
    ''' static result case is required.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Dim ExportString As String
        On Error GoTo ErrorHandler
1:
2:      If Not AxResults.get_ResultCaseCount(EAnalysisType.atLinearStatic) > 0 Then
3:          MsgBox(My.Resources.ResourceManager.GetString("str_essindkeineergebnissevorhanden" & ResourceEnding))
            ' Without linear static result cases there are no reactions to export.
            Exit Sub
        End If
9:      SaveFileDialog1.AddExtension = True
        SaveFileDialog1.CheckFileExists = False
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.DefaultExt = "telterel"
        SaveFileDialog1.Filter = "TELTEREL files (*.telterel)|*.telterel|All files (*.*)|*.*"
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.CreatePrompt = False
        SaveFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(AxModel.FileName)
        ' The suggested name is the model's file name without extension; AddExtension appends
        ' .telterel.
        Dim FileName As String = System.IO.Path.GetFileNameWithoutExtension(AxModel.FileName)
        SaveFileDialog1.FileName = FileName
        Dim SaveFileResult As DialogResult = SaveFileDialog1.ShowDialog
        If SaveFileResult = Windows.Forms.DialogResult.OK Then
            ' With this option, the ids of selected domains, nodal supports and line supports are
            ' copied into 1-based arrays, with lower bound 1 set by Array.CreateInstance, and
            ' stored in form fields. A field whose selection is empty is not reassigned and keeps
            ' any earlier array.
            If rbAuswahl.Checked Then
                Dim idx(0 To 0) As Integer
                idx(0) = 1
                If AxDomains.SelCount > 0 Then
                    Dim LenghtsDom(0 To 0) As Integer
                    LenghtsDom(0) = AxDomains.SelCount
                    SelectedDomains = Array.CreateInstance(GetType(Integer), LenghtsDom, idx)
                    AxDomains.GetSelectedItemIds(SelectedDomains)
                End If
                If AxNodalSupports.SelCount > 0 Then
                    Dim LenghtsNodalSupports(0 To 0) As Integer
                    LenghtsNodalSupports(0) = AxNodalSupports.SelCount
                    SelectedNodalSupports = Array.CreateInstance(GetType(Integer), LenghtsNodalSupports, idx)
                    AxNodalSupports.GetSelectedItemIds(SelectedNodalSupports)
                End If
                If AxLineSupports.SelCount > 0 Then
                    Dim LenghtsLineSupports(0 To 0) As Integer
                    LenghtsLineSupports(0) = AxLineSupports.SelCount
                    SelectedLineSupports = Array.CreateInstance(GetType(Integer), LenghtsLineSupports, idx)
                    AxLineSupports.GetSelectedItemIds(SelectedLineSupports)
                End If
            End If
            ' Point and line reactions are read first because the hull is built from both. The
            ' whole XMlLoads object is then written as JSON, replacing any existing file of that
            ' name.
            Cursor = Cursors.WaitCursor
5:          XMlLoads.PointLoads = Me.ReadNodalSupportReactions
6:          XMlLoads.LineLoads = Me.ReadLineSupportReactions
            XMlLoads.LoadPanel = GetConvexHullForSupports(XMlLoads.LineLoads, XMlLoads.PointLoads)
17:         ExportString = JsonConvert.SerializeObject(XMlLoads)
            System.IO.File.WriteAllText(SaveFileDialog1.FileName, ExportString)
        Else
            ' Cancelling the dialog ends here, without setting UserResult.
            MsgBox("error saving telterel")
            Exit Sub
        End If
        Cursor = Cursors.Default
        MsgBox(My.Resources.ResourceManager.GetString("str_done" & ResourceEnding))
        UserResult = EUserResult.eurOK
        Exit Sub
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Sub

End Class
