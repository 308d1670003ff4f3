' Creates AxisVM virtual beams from the selected wall domains in three steps: it reads the wall
' IDs, sorts the walls into groups, and then adds one virtual beam per group. The radio buttons
' pick the grouping. RDB_VB_setVBgroupes chains walls whose vertical boundary lines coincide and
' whose normals are parallel. RDB_VB_setVBgroupesVertical stacks walls whose bottom horizontal
' lines are top lines of another wall, and otherwise each wall forms its own group. Each beam gets
' a local z reference along its first wall's normal and a name made from prefix, counter and
' digits, while the cancel flag abbrechen and the context fields error_information and
' ProblemDomain_ID are form state that Error_exit reads.
Imports System.Math
Imports AxisVM

Partial Public Class VirtualBeamsSectionSegments
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs as one pass with unstructured error handling. When RDB_VB_selection1 is unchecked and
    ''' NumberOfAxisOpened returns more than 1, the user can stop before anything changes. When
    ''' CbxDeleteAllVB is checked, all existing virtual beams are cleared while fAxApp is hidden.
    ''' The parameter structure from setReferenceForVB is built once and reused for every group,
    ''' with only Name and LocZVid changed per group.
    ''' </summary>
    Public Sub SetVirtualBeams()
        '---------------------------------------------------------------------
        ' Eingabeparameter : NONE
        ' Ausgabeparameter : NONE
        '---------------------------------------------------------------------
        On Error GoTo Error_exit
        ' error_information is overwritten or extended at each phase so that the message at
        ' Error_exit names the step that failed.
        error_information = "Error in function : SetVirtualBeams()"

1:          If Not RDB_VB_selection1.Checked Then
2:              Dim axisInstances As Integer = NumberOfAxisOpened()
3:              If axisInstances > 1 Then
4:                  msg = My.Resources.ResourceManager.GetString("taskManager" & ResourceEnding)
5:                  MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
6:                  MsbStyle = MsgBoxStyle.SystemModal + MsgBoxStyle.Question + MsgBoxStyle.YesNo   ' Sets the style of the message box
7:                  answer = MsgBox(msg, MsbStyle, MsbTitle)
8:                  If answer = MsgBoxResult.No Then
9:                      ToDoBeforeExit()
10:                     Exit Sub
                End If
            End If
        End If

12:         If CbxDeleteAllVB.Checked Then
13:             fAxApp.Visible = ELongBoolean.lbFalse
14:             AxisVirtualBeams.Clear()
15:             fAxApp.Visible = ELongBoolean.lbTrue
16:
        End If

17:         Dim beamParams As AxisVM.RVirtualBeamParams = setReferenceForVB()

        'Bedingungen Startpunkte festlegen
18:         If RDB_VB_selection1.Checked Then
19:             AxisDomains.SelectAllWalls(ELongBoolean.lbTrue)
20:             AxisModel.Refresh()
21:
        End If

        ' GetSelectedWallIds fills this array and returns the count. With RDB_VB_selection1
        ' checked, all walls were selected just before, so every wall is used; otherwise the
        ' user's current selection is used.
        Dim ProblemDomainIDs As Array = Nothing

22:         Dim selectedWallCount As Integer = AxisDomains.GetSelectedWallIds(ProblemDomainIDs)

        ' Is there any Wall selected ???
23:         If selectedWallCount = 0 Then
            ' With no wall selected, the method reports it and leaves before BtnSet, pbProgress or
            ' lblTime are changed, so the form stays in its idle layout.
            msg = My.Resources.ResourceManager.GetString("ErrorNoWallsSelected" & ResourceEnding)
24:
25:             MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
26:             MsbStyle = MsgBoxStyle.SystemModal + MsgBoxStyle.Information   ' Sets the style of the message box
27:             answer = MsgBox(msg, MsbStyle, MsbTitle)
            ToDoBeforeExit()
28:             Exit Sub
        End If

        ' The format string sets the width of the zero-padded counter in the beam names. For
        ' example, 1 with "000" gives "RENVEFEN_001". The width grows with the number of
        ' selected walls.
        Dim digits As String
29:         If ProblemDomainIDs.Length <= 10 Then
30:             digits = "00"
31:
        ElseIf ProblemDomainIDs.Length <= 100 Then
32:             digits = "000"
33:
        ElseIf ProblemDomainIDs.Length <= 1000 Then
34:             digits = "0000"
        End If

35:         pbProgress.Minimum = 0
36:         pbProgress.Maximum = 100
37:         BtnSet.Visible = False
38:         pbProgress.Visible = True

39:         lblTime.Visible = True
40:         lblTime.Text = "Setting virtual beams..."

        ' A new MyWall is created for each domain inside the loop, so entries in wallList never
        ' share an instance.
        Dim myWall As MyWall
        ' wallList is a work queue: both grouping loops remove walls from it until it is empty, so
        ' each wall ends up in at most one group.
        Dim wallList As New List(Of MyWall)

        Dim counter As Integer = 0
        ' These are the smallest and largest x and y of the start nodes of the wall's vertical
        ' contour lines. is_domain_boundary uses them to decide which vertical lines are outer
        ' edges.
        Dim beginX, endX, beginY, endY As Double
        ' Combined with the counter and digits, for example "RENVEFEN_" & 1.ToString("00") gives
        ' "RENVEFEN_01".
        Dim prefix As String = "RENVEFEN_"
        ' Restarts at 1 for every group and only rises while AddNewVirtualBeam keeps returning
        ' -114.
        Dim VBNameName_Counter As Integer = 0
        ' Holds the return value of AddNewVirtualBeam. Values below -114 count as an invalid
        ' domain; otherwise, after the retry loop, it is passed as the first argument of
        ' SetVirtualBeamParams.
        Dim vb_error As Integer
41:         Dim addedVBCounter As Integer = 0

        '----------------------------------------------------------------
        'Setting virtual beams
        '-----------------------------------------------------------------

        Dim groups As New List(Of MyWallGroup)
        ' Highest index used so far in the wall's Line1 and Line2 arrays. Both are reset for each
        ' wall so a new wall's arrays are filled from index 0 upward.
        Dim skipCounter, skipCounterLines2 As Integer
        ' The group being grown. LineA and LineB hold the line IDs of its two free edges, which
        ' new walls are matched against.
        Dim wallGroup As MyWallGroup
        Dim groupID As Integer


42:         If RDB_VB_setVBgroupes.Checked Then

43:             For indexDomain = LBound(ProblemDomainIDs) To UBound(ProblemDomainIDs)
                ' DoEvents keeps the form responsive during the loop and lets the cancel flag
                ' abbrechen be set meanwhile.
                Application.DoEvents()
                ' Cancelling jumps to Error_exit, where the error message is suppressed but the
                ' cleanup still runs.
                If abbrechen Then GoTo Error_exit

                error_information = "Error in reading information of selected walls"
                ' Stored in the shared field so an error message names the domain being read.
                ProblemDomain_ID = ProblemDomainIDs(indexDomain)

44:                 pbProgress.Value = (indexDomain + 1) / (UBound(ProblemDomainIDs) + 1) * pbProgress.Maximum
45:                 lblTime.Text = "Reading information of selected walls..."

                myWall = New MyWall
46:                 counter = 0
47:                 myWall.ID = ProblemDomainIDs(indexDomain)
48:                 myWall.NormalVector = New RPoint3d

                '--------------------------------------
                'Assigning the NormalVector of the wall
                '--------------------------------------
49:                 AxisDomain = AxisDomains(myWall.ID)
                ' GetNormalVector fills nor_wall. The stored normal is later compared with
                ' vectorsParallel, so only walls facing the same or the opposite way can join a
                ' group.
                Dim nor_wall As AxisVM.RPoint3d
50:                 AxisDomain.GetNormalVector(nor_wall)
51:                 myWall.NormalVector = nor_wall


                '---------------
                'Getting lines 
                '---------------
                Dim wall_lines As Array
52:                 wall_lines = AxisDomain.ContourLines

                Dim NE As AxisVM.RNode
                Dim NS As AxisVM.RNode
53:                 AxisNodes.GetNode(AxisLines(CInt(wall_lines(LBound(wall_lines)))).StartNode, NS)
54:                 AxisNodes.GetNode(AxisLines(CInt(wall_lines(UBound(wall_lines)))).StartNode, NE)
55:                 Dim counterLines As Integer = -1

                ' Reused for each contour line. Only lines for which lineIsVertical is true add
                ' their start node's x and y to line_X and line_Y.
                Dim lineVertical As AxisVM.AxisVMLine
                ' Both arrays stay Nothing when the wall has no vertical contour line, which is
                ' the case tested right after the loop.
                Dim line_X() As Double = Nothing, line_Y() As Double = Nothing


56:                 For iLine = LBound(wall_lines) To UBound(wall_lines)
57:                     lineVertical = AxisLines(CInt(wall_lines(iLine)))
58:                     AxisNodes.GetNode(lineVertical.StartNode, NS)
59:                     If lineIsVertical(lineVertical) = True Then
60:                         counterLines = counterLines + 1
61:                         ReDim Preserve line_X(counterLines)
62:                         ReDim Preserve line_Y(counterLines)
63:
64:                         line_X(counterLines) = NS.x
65:                         line_Y(counterLines) = NS.y
                    End If
66:
                Next

                ' A wall without vertical contour lines is only reported and is not added to
                ' wallList, so this mode creates no beam for it.
                If line_X Is Nothing Or line_Y Is Nothing Then
                    ' Resource keys get ResourceEnding appended, so the same code picks the
                    ' message text for the active resource suffix.
                    msg = My.Resources.ResourceManager.GetString("InformationWalls" & ResourceEnding) & vbCrLf & My.Resources.ResourceManager.GetString("ConcernedWalls" & ResourceEnding) & " " & myWall.ID
                    MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
                    MsbStyle = MsgBoxStyle.SystemModal + MsgBoxStyle.Information   ' Sets the style of the message box
                    answer = MsgBox(msg, MsbStyle, MsbTitle)
                ElseIf Not line_X Is Nothing And Not line_Y Is Nothing Then

                    '------------------------------------------------------------------------------------------------
                    'beginX, beginY, endX, endY are the extremes of the wall and give even
                    'an approximation of the length of the wall
                    '------------------------------------------------------------------------------------------------
                    beginX = line_X.Min
                    ' For example, vertical edges starting at x = 0 and x = 5 give beginX 0 and
                    ' endX 5. The Y extremes are found the same way.
                    endX = line_X.Max
                    beginY = line_Y.Min
                    ' The loop that follows sorts the boundary vertical lines into two end edges.
                    ' The first one starts Line1. A later line that shares a node with a Line1
                    ' line is appended to Line1; one that shares none starts Line2, so each edge
                    ' can hold several connected segments.
                    endY = line_Y.Max

67:
68:                     skipCounter = 0
69:                     skipCounterLines2 = 0


70:                     For iCounter = LBound(wall_lines) To UBound(wall_lines)

71:                         lineVertical = AxisLines(CInt(wall_lines(iCounter)))

72:                         Dim skip_line As Boolean = False
73:                         If lineIsVertical(lineVertical) Then
74:                             If is_domain_boundary(AxisDomain, lineVertical, beginX, endX, beginY, endY) Then
75:                                 If myWall.Line1 Is Nothing And myWall.Line2 Is Nothing Then
76:                                     ReDim Preserve myWall.Line1(0)
77:                                     myWall.Line1(0) = wall_lines(iCounter)
78:
                                ElseIf Not myWall.Line1 Is Nothing And myWall.Line2 Is Nothing Then
79:                                     For index As Integer = 0 To (myWall.Line1.Count - 1)
80:                                         Dim lineCheck As AxisVM.AxisVMLine = AxisLines(myWall.Line1(index))
81:                                         If lineVertical.StartNode = lineCheck.StartNode Or lineVertical.StartNode = lineCheck.EndNode Or lineVertical.EndNode = lineCheck.StartNode Or lineVertical.EndNode = lineCheck.EndNode Then
82:                                             skipCounter = skipCounter + 1
83:                                             skip_line = True
84:                                             ReDim Preserve myWall.Line1(skipCounter)
85:                                             myWall.Line1(skipCounter) = wall_lines(iCounter)
86:
                                        End If
87:
                                    Next
88:                                     If skip_line = False Then
89:                                         ReDim Preserve myWall.Line2(0)
90:                                         myWall.Line2(0) = wall_lines(iCounter)
91:
                                    End If
92:
                                ElseIf myWall.Line1 Is Nothing And Not myWall.Line2 Is Nothing Then
93:                                     For index As Integer = 0 To (myWall.Line2.Count - 1)
94:                                         Dim lineCheck As AxisVM.AxisVMLine = AxisLines(myWall.Line2(index))
95:                                         If lineVertical.StartNode = lineCheck.StartNode Or lineVertical.StartNode = lineCheck.EndNode Or lineVertical.EndNode = lineCheck.StartNode Or lineVertical.EndNode = lineCheck.EndNode Then
96:                                             skipCounterLines2 = skipCounterLines2 + 1
97:                                             skip_line = True
98:                                             ReDim myWall.Line2(skipCounterLines2)
99:                                             myWall.Line2(skipCounterLines2) = wall_lines(iCounter)
101:
                                        End If
102:
                                    Next
103:                                    If skip_line = False Then
104:                                        ReDim Preserve myWall.Line1(0)
105:                                        myWall.Line1(0) = wall_lines(iCounter)
106:
                                    End If
107:
108:
                                ElseIf Not myWall.Line1 Is Nothing And Not myWall.Line2 Is Nothing Then
109:                                    For index1 As Integer = 0 To (myWall.Line1.Count - 1)
110:                                        Dim lineCheck As AxisVM.AxisVMLine = AxisLines(myWall.Line1(index1))
111:                                        If lineVertical.StartNode = lineCheck.StartNode Or lineVertical.StartNode = lineCheck.EndNode Or lineVertical.EndNode = lineCheck.StartNode Or lineVertical.EndNode = lineCheck.EndNode Then
112:                                            skipCounter = skipCounter + 1
113:                                            skip_line = True
114:                                            ReDim Preserve myWall.Line1(skipCounter)
115:                                            myWall.Line1(skipCounter) = wall_lines(iCounter)
116:
                                        End If
117:
                                    Next
118:                                    For index2 As Integer = 0 To (myWall.Line2.Count - 1)
119:                                        Dim lineCheck As AxisVM.AxisVMLine = AxisLines(myWall.Line2(index2))
120:                                        If lineVertical.StartNode = lineCheck.StartNode Or lineVertical.StartNode = lineCheck.EndNode Or lineVertical.EndNode = lineCheck.StartNode Or lineVertical.EndNode = lineCheck.EndNode Then
121:                                            skipCounterLines2 = skipCounterLines2 + 1
122:                                            skip_line = True
123:                                            ReDim Preserve myWall.Line2(skipCounterLines2)
124:                                            myWall.Line2(skipCounterLines2) = wall_lines(iCounter)
125:
                                        End If
126:
                                    Next
127:
                                End If
128:
                            End If
129:
                        End If
130:
                    Next

                    ' The wall is queued even if is_domain_boundary accepted no line and Line1 and
                    ' Line2 stay Nothing. The grouping branches handle those cases separately.
                    wallList.Add(myWall)
                End If
131:
            Next

            Dim roots As New List(Of MyWall)


132:            While wallList.Count > 0
                ' The handler is re-armed at each pass of the grouping loop, so any runtime error
                ' still leads to Error_exit with the context "Error in grouping walls".
                On Error GoTo Error_exit
                '----------------------------
                'Watchdog
                error_information = "Error in grouping walls"
                '-----------------------------
                Application.DoEvents()
                ' Cancel check for each new group, before any list is changed.
                If abbrechen Then GoTo Error_exit
133:                wallGroup = New MyWallGroup

134:                wallGroup.Wall = New List(Of MyWall)
135:                wallGroup.Wall.Add(wallList(0))
136:                wallGroup.LineA = Nothing
137:                wallGroup.LineB = Nothing

138:                If Not wallList(0).Line1 Is Nothing Then
139:                    ReDim wallGroup.LineA(wallList(0).Line1.Count - 1)
140:                    For iWalls = 0 To wallList(0).Line1.Count - 1
141:                        wallGroup.LineA(iWalls) = wallList(0).Line1(iWalls)
142:
                    Next
143:
                End If

                ' ReDim makes new arrays for LineA and LineB. Later writes to the group's edges by
                ' index therefore do not change the Line1 and Line2 arrays of the wall they were
                ' copied from.
                If Not wallList(0).Line2 Is Nothing Then
144:                    ReDim wallGroup.LineB(wallList(0).Line2.Count - 1)
145:                    For iWalls = 0 To wallList(0).Line2.Count - 1
146:                        wallGroup.LineB(iWalls) = wallList(0).Line2(iWalls)
147:
                    Next
148:
                End If
                '-------------------------------------
                'The wall has to have a Normal Vector
                '-------------------------------------
149:                wallGroup.NormalVectorGroup = wallList(0).NormalVector
150:                wallList.Remove(wallList(0))
151:                Dim index As Integer = 0

152:                Dim groupItemFlagFinished As Boolean = True 'Different custom placed 'items' segmented into more groups if there was not enough space for them between the first choose items

153:                While index < wallList.Count
                    ' The candidate's ID goes into the shared field so an error during the
                    ' comparison names that wall.
                    ProblemDomain_ID = wallList(index).ID


                    groupID = wallGroup.Wall(0).ID

154:                    pbProgress.Value = (index + 1) / wallList.Count * 100
155:                    lblTime.Text = "Grouping corresponding walls..."

                    ' Checked once per candidate, because a single group can scan the remaining
                    ' list many times.
                    Application.DoEvents()
                    If abbrechen Then GoTo Error_exit

156:                    groupItemFlagFinished = False

                    '--------------------------------------------
                    'Handling errors when the wallGroup which is going to be modifeid has no Straight lines. Since
                    'The addin is not able to handle clicking on a waII without straight border. 
                    'This error should not happen, because when running the code it should give a notice (msgbox) for not 
                    'straight borders. But lets be prepared.
                    '--------------------------------------------
                    If wallGroup.LineA Is Nothing And wallGroup.LineB Is Nothing Then
                        ' The note is appended, not assigned, so several notes from one run can
                        ' pile up in the final error message.
                        error_information = error_information & " NB: LineA and LineB of WallGroup " & wallGroup.Wall(0).ID & " is nothing. "
                        msg = My.Resources.ResourceManager.GetString("ErrorNoStraightBorder" & ResourceEnding) & vbCrLf & My.Resources.ResourceManager.GetString("ConcernedWalls" & ResourceEnding) & " " & wallList(index).ID
                        MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
                        MsbStyle = MsgBoxStyle.SystemModal + MsgBoxStyle.Information   ' Sets the style of the message box
                        answer = MsgBox(msg, MsbStyle, MsbTitle)
                        ' The group has no edges to match, so every candidate checked against it
                        ' is reported and dropped without being grouped.
                        wallList.Remove(wallList(index))
                        ' The decrement cancels the increment at the end of the loop. For example,
                        ' after removing index 2 the next pass checks index 2 again, which now
                        ' holds the following wall.
                        index = index - 1
157:

                        '--------------------------------------------------------------------------
                        'Checking for common lines2 with wallGroup.Line2
                        '--------------------------------------------------------------------------
                    ElseIf wallGroup.LineA Is Nothing Then
                        ' The two s indices walk the candidate's Line1 and Line2 entries.
                        ' i_loop_index counts how many entries have been written into LineA in
                        ' this pass.
                        Dim s_loop_index1, s_loop_index2, i_loop_index As Integer
                        s_loop_index1 = 0
                        s_loop_index2 = 0
                        i_loop_index = 0
                        error_information = error_information & " NB: LineA of WallGroup " & wallGroup.Wall(0).ID & " is nothing. "

                        ' This branch joins only candidates that have both Line1 and Line2; Line2
                        ' is checked on the next test.
                        If Not wallList(index).Line1 Is Nothing Then
158:                            While s_loop_index1 < wallList(index).Line1.Count
                                If Not wallList(index).Line2 Is Nothing Then
                                    ' Reset for each Line1 entry so every pairing of a Line1 and a
                                    ' Line2 entry is tested.
                                    s_loop_index2 = 0
160:                                    While s_loop_index2 < wallList(index).Line2.Count
161:                                        If vectorsParallel(wallGroup.NormalVectorGroup, wallList(index).NormalVector) Then
                                            ' Each edge line in the group's only known edge,
                                            ' LineB, is compared with the current pair of
                                            ' candidate lines.
                                            For LinesB = 0 To wallGroup.LineB.Count - 1
162:                                                If wallGroup.LineB(LinesB) = wallList(index).Line1(s_loop_index1) Or wallGroup.LineB(LinesB) = wallList(index).Line2(s_loop_index2) Then
                                                    ' When the shared line is the candidate's Line1, the
                                                    ' candidate's Line2 is written into LineA; otherwise
                                                    ' its Line1 is. The candidate's far edge becomes the
                                                    ' group's second edge.
                                                    If wallGroup.LineB(LinesB) = wallList(index).Line1(s_loop_index1) Then
                                                        ' Grows LineA by one slot for each match. It keeps
                                                        ' earlier entries because i_loop_index starts at 0
                                                        ' for this candidate only.
                                                        ReDim Preserve wallGroup.LineA(i_loop_index)
163:                                                        wallGroup.LineA(i_loop_index) = wallList(index).Line2(s_loop_index2)
                                                        i_loop_index = i_loop_index + 1
                                                    Else
                                                        ReDim Preserve wallGroup.LineA(i_loop_index)
                                                        wallGroup.LineA(i_loop_index) = wallList(index).Line1(s_loop_index1)
                                                        i_loop_index = i_loop_index + 1
                                                    End If
                                                    If i_loop_index <= 1 Then 'condition formulated in this way, because when a already set wall was selected aain (with a set wall number > 1, then 'i_loop_index > 1') we do not want to repeatedly add the wall to the group
                                                        wallGroup.Wall.Add(wallList(index))
164:                                                        groupItemFlagFinished = True
                                                    End If
165:
                                                End If
                                            Next
166:
                                        End If
167:                                        s_loop_index2 = s_loop_index2 + 1
                                    End While
168:
                                End If
                                ' Moves to the next Line1 entry after all Line2 entries were
                                ' paired with it.
                                s_loop_index1 = s_loop_index1 + 1
                            End While
                            ' After a join the candidate is removed and index is set to -1, so the
                            ' increment at the end restarts the scan at 0. Walls rejected earlier
                            ' are tried again against the changed edges.
                            If groupItemFlagFinished Then
169:                                wallList.Remove(wallList(index))
170:                                index = -1
171:
                            End If
                        End If
172:

                    ElseIf wallGroup.LineB Is Nothing Then
                        '----------------------------------------------------
                        'Checking for common lines with wallGroup.Line1
                        '-----------------------------------------------------

                        Dim s_loop_index1, s_loop_index2, i_loop_index As Integer
173:                        s_loop_index1 = 0
174:                        s_loop_index2 = 0
175:                        i_loop_index = 0
                        ' Mirror case of the branch above: only LineA is known, and matches are
                        ' written into LineB.
                        error_information = error_information & " NB: LineB of WallGroup " & wallGroup.Wall(0).ID & " is nothing. "

176:                        If Not wallList(index).Line1 Is Nothing Then
177:                            While s_loop_index1 < wallList(index).Line1.Count
178:                                If Not wallList(index).Line2 Is Nothing Then
                                    s_loop_index2 = 0
                                    ' As above, each Line2 entry is paired with the current Line1
                                    ' entry.
                                    While s_loop_index2 < wallList(index).Line2.Count
179:                                        If vectorsParallel(wallGroup.NormalVectorGroup, wallList(index).NormalVector) Then
                                            ' The group's known edge LineA is searched for either
                                            ' line of the current candidate pair.
                                            For LinesA = 0 To wallGroup.LineA.Count - 1
180:                                                If wallGroup.LineA(LinesA) = wallList(index).Line1(s_loop_index1) Or wallGroup.LineA(LinesA) = wallList(index).Line2(s_loop_index2) Then
181:                                                    If wallGroup.LineA(LinesA) = wallList(index).Line1(s_loop_index1) Then
                                                        ' A match on the candidate's Line1 makes its Line2
                                                        ' the group's new LineB.
                                                        ReDim Preserve wallGroup.LineB(i_loop_index)
                                                        wallGroup.LineB(i_loop_index) = wallList(index).Line2(s_loop_index2)
                                                        i_loop_index = i_loop_index + 1
182:
                                                    Else
183:                                                        ReDim Preserve wallGroup.LineB(i_loop_index)
                                                        ' A match on the candidate's Line2 makes its Line1
                                                        ' the group's new LineB.
                                                        wallGroup.LineB(i_loop_index) = wallList(index).Line1(s_loop_index1)
                                                        i_loop_index = i_loop_index + 1
                                                    End If
                                                    If i_loop_index <= 1 Then ' condition formulated in this way, because when a already set wall was selected aain (with a set wall number > 1, then 'i_loop_index > 1') we do not want to repeatedly add the wall to the group
184:                                                        wallGroup.Wall.Add(wallList(index))
                                                        ' Marks the join so the candidate is removed and the
                                                        ' scan restarts after the loops end.
                                                        groupItemFlagFinished = True
                                                    End If
185:
                                                End If
                                            Next
186:
                                        End If
                                        ' Next Line2 entry for the same Line1 entry.
                                        s_loop_index2 = s_loop_index2 + 1
                                    End While
                                End If
187:                                s_loop_index1 = s_loop_index1 + 1
                            End While
                        End If
188:                        If groupItemFlagFinished Then
189:                            wallList.Remove(wallList(index))
190:                            index = -1
                        End If
191:

                    Else
192:
                        '----------------------------------------------------
                        'Checking for common lines with wallGroup.Line1
                        '-----------------------------------------------------

193:                        If Not wallList(index).Line1 Is Nothing And Not wallList(index).Line2 Is Nothing Then

194:                            For wg_i = 0 To wallGroup.LineA.Count - 1
195:                                For wg_j = 0 To wallGroup.LineB.Count - 1
196:                                    For wl_s = 0 To (wallList(index).Line1.Count - 1)
197:                                        For wl_e = 0 To (wallList(index).Line2.Count - 1)
198:                                            If vectorsParallel(wallGroup.NormalVectorGroup, wallList(index).NormalVector) Then
199:                                                If wallGroup.LineA(wg_i) = wallList(index).Line1(wl_s) Or wallGroup.LineA(wg_i) = wallList(index).Line2(wl_e) Or wallGroup.LineB(wg_j) = wallList(index).Line1(wl_s) Or wallGroup.LineB(wg_j) = wallList(index).Line2(wl_e) Then

200:                                                    If wallGroup.LineA(wg_i) = wallList(index).Line1(wl_s) Or wallGroup.LineA(wg_i) = wallList(index).Line2(wl_e) Then
201:                                                        wallGroup.Wall.Add(wallList(index))


202:                                                        If wallGroup.LineA(wg_i) = wallList(index).Line1(wl_s) Then

203:                                                            wallGroup.LineA(wg_i) = wallList(index).Line2(wl_e)
204:
                                                        Else

                                                            ' The matched end of the group moves to the
                                                            ' candidate's opposite edge. For example, with
                                                            ' LineA(0) = 7, candidate Line1 = {12} and Line2 =
                                                            ' {7}, LineA(0) becomes 12.
                                                            wallGroup.LineA(wg_i) = wallList(index).Line1(wl_s)
205:
                                                        End If

206:                                                        wallGroup.NormalVectorGroup = wallList(index).NormalVector

207:                                                        groupItemFlagFinished = True

208:                                                        Exit For
                                                    Else


210:                                                        wallGroup.Wall.Add(wallList(index))


211:                                                        If wallGroup.LineB(wg_j) = wallList(index).Line2(wl_e) Then

212:                                                            wallGroup.LineB(wg_j) = wallList(index).Line1(wl_s)
213:
                                                        Else

                                                            ' Same shift on the other end. A match on the
                                                            ' candidate's Line2 replaces LineB(wg_j) with the
                                                            ' candidate's Line2 entry, and a match on Line1
                                                            ' replaces it with the candidate's Line2 entry, as
                                                            ' coded.
                                                            wallGroup.LineB(wg_j) = wallList(index).Line2(wl_e)
214:
                                                        End If

215:                                                        wallGroup.NormalVectorGroup = wallList(index).NormalVector

216:                                                        groupItemFlagFinished = True

217:                                                        Exit For
                                                    End If

                                                End If
220:
                                            End If
221:
                                        Next

222:                                        If groupItemFlagFinished Then
223:                                            Exit For
                                        End If
225:
                                    Next

226:                                    If groupItemFlagFinished Then
227:                                        Exit For
                                    End If

                                Next

228:                                If groupItemFlagFinished Then
229:                                    Exit For
                                End If
231:
                            Next
232:

                        ElseIf Not wallList(index).Line1 Is Nothing And wallList(index).Line2 Is Nothing Then

                            ' A candidate with only Line1 joins when its Line1 matches either
                            ' group edge. The group's edges and normal stay as they were, so the
                            ' group cannot grow further through this wall.
                            error_information = error_information & " NB: Line2 of Wall " & wallList(index).ID & " is nothing. Please check this wall. "
233:                            For wg_i = 0 To wallGroup.LineA.Count - 1
234:                                For wg_j = 0 To wallGroup.LineB.Count - 1
235:                                    For wl_s = 0 To (wallList(index).Line1.Count - 1)
236:                                        If vectorsParallel(wallGroup.NormalVectorGroup, wallList(index).NormalVector) Then
237:                                            If wallGroup.LineA(wg_i) = wallList(index).Line1(wl_s) Or wallGroup.LineB(wg_j) = wallList(index).Line1(wl_s) Then

238:                                                wallGroup.Wall.Add(wallList(index))

239:                                                groupItemFlagFinished = True

240:                                                Exit For

                                            End If

242:                                            If groupItemFlagFinished Then
243:                                                Exit For
                                            End If
245:
                                        End If
246:
                                    Next

247:                                    If groupItemFlagFinished Then
248:                                        Exit For
                                    End If
250:
                                Next

251:                                If groupItemFlagFinished Then
252:                                    Exit For
                                End If
254:
                            Next
255:

                        ElseIf wallList(index).Line1 Is Nothing And Not wallList(index).Line2 Is Nothing Then

                            ' A candidate with only Line2 is compared with LineB only and, when it
                            ' matches, joins without changing the group's edges.
                            error_information = error_information & " NB: Line1 of Wall " & wallList(index).ID & " is nothing. Please check this wall. "

256:                            For wg_i = 0 To wallGroup.LineA.Count - 1
257:                                For wg_j = 0 To wallGroup.LineB.Count - 1
258:                                    For wl_e = 0 To (wallList(index).Line2.Count - 1)
259:                                        If vectorsParallel(wallGroup.NormalVectorGroup, wallList(index).NormalVector) Then
260:                                            If wallGroup.LineB(wg_j) = wallList(index).Line2(wl_e) Or wallGroup.LineB(wg_j) = wallList(index).Line2(wl_e) Then

261:                                                wallGroup.Wall.Add(wallList(index))

262:                                                groupItemFlagFinished = True

263:                                                Exit For

                                            End If
265:
                                        End If
266:
                                    Next

267:                                    If groupItemFlagFinished Then
268:                                        Exit For
                                    End If
270:
                                Next

271:                                If groupItemFlagFinished Then
272:                                    Exit For
                                End If
274:
                            Next
275:
                        Else

276:                            MsgBox("Error - both lines are nothing")
277:
                        End If

278:                        If groupItemFlagFinished Then
279:                            wallList.Remove(wallList(index))
280:                            index = -1
281:
                        End If
282:
                    End If
                    ' Moves to the next candidate. After a removal above, this turns -1 into 0
                    ' (restart) or index - 1 into the same slot.
                    index = index + 1
283:
                End While

284:                groups.Add(wallGroup)
285:
286:
287:
288:
289:
290:
            End While
            ' Final cancel check after all groups are built and before the beams are added.
            Application.DoEvents()
            If abbrechen Then GoTo Error_exit
291:
        ElseIf RDB_VB_setVBgroupesVertical.Checked Then
            ' Walls keyed by domain ID. Below, Keys and Values are read by position, which works
            ' because both list the entries in the same order.
            Dim myWallDict As New Dictionary(Of Integer, MyWall)
            Dim counterLines As Integer
            ' Remembers the position of the matched wall so it is removed only after the For loop
            ' is left, leaving the positions unchanged while the loop runs.
            Dim vbremoveDomainIndex As Integer
2911:           For iDomain = LBound(ProblemDomainIDs) To UBound(ProblemDomainIDs) Step 1
                Dim thisWall As New MyWall
                ' The line IDs at the wall's highest and lowest z, found from the horizontal lines
                ' collected in topAndBottomLinesDict.
                Dim listTop As New List(Of Integer)
                Dim listBottom As New List(Of Integer)
                Dim topAndBottomLinesDict As New Dictionary(Of Integer, Double)
2912:               AxisDomain = AxisDomains.Item(ProblemDomainIDs(iDomain))

                'Setting wall ID
                thisWall.ID = ProblemDomainIDs(iDomain)
                thisWall.NormalVector = New RPoint3d

                '--------------------------------------
                'Assigning the NormalVector of the wall
                '--------------------------------------
                AxisDomain = AxisDomains(thisWall.ID)
                Dim nor_wall As AxisVM.RPoint3d
2913:               Dim wall_lines As Array = AxisDomain.ContourLines
                AxisDomain.GetNormalVector(nor_wall)
                thisWall.NormalVector = nor_wall

                For Each iLine In wall_lines
                    ' Entries equal to 0 in ContourLines are skipped and never looked up in
                    ' AxisLines.
                    If iLine <> 0 Then
2914:                       Dim startNode As Integer = AxisLines(CInt(iLine)).StartNode
                        Dim endNode As Integer = AxisLines(CInt(iLine)).EndNode

                        Dim coordStart As New RPoint3d
                        Dim coordEnd As New RPoint3d
                        ' GetNodeCoord fills the two coordinate structures; the returned value is
                        ' not checked.
                        Dim ret = AxisNodes.GetNodeCoord(startNode, coordStart)
                        ret = AxisNodes.GetNodeCoord(endNode, coordEnd)
                        ' A line counts as horizontal when its end heights differ by less than
                        ' dblTol. It is stored with the z of its start node, for example 3.0 for a
                        ' line from z 3.0 to z 3.0.
                        If Abs(coordStart.z - coordEnd.z) < dblTol Then
                            ' Dictionary.Add throws on a repeated key, so a line ID listed twice
                            ' in ContourLines raises an error that On Error sends to Error_exit.
                            topAndBottomLinesDict.Add(iLine, coordStart.z)
                            counterLines = counterLines + 1
                        End If
                    End If
                Next

2915:               For Each iLine In topAndBottomLinesDict
                    ' Lines within dblTol of the highest z go to TOP, and lines within dblTol of
                    ' the lowest z go to BOTTOM. Lines in between go to neither, and when all
                    ' heights are equal, all lines land in TOP because that test runs first.
                    If Abs(topAndBottomLinesDict.Values.Max - iLine.Value) < dblTol Then
2916:                       listTop.Add(iLine.Key)
                    ElseIf Abs(iLine.Value - topAndBottomLinesDict.Values.Min) < dblTol Then
2917:                       listBottom.Add(iLine.Key)
                    End If
                Next

                thisWall.TOP = listTop.ToArray
                thisWall.BOTTOM = listBottom.ToArray
                ' Keyed by domain ID, so a repeated ID in ProblemDomainIDs would raise an error
                ' here through Add.
                myWallDict.Add(ProblemDomainIDs(iDomain), thisWall)

                'Cleaning up
                thisWall = Nothing
                topAndBottomLinesDict.Clear()
                topAndBottomLinesDict = Nothing
                ' counterLines is reset so the count of horizontal lines starts at 0 for the next
                ' wall.
                counterLines = 0
2919:
            Next

            'Setting virtual beams
            Dim VBLineDictTOP() As Integer
            Dim VBLineDictBOTTOM() As Integer
            Dim lnDomainAddedToVBGroup As Boolean
            Dim VBDictSegments As Integer
            Dim WallGroupBuff As MyWallGroup
            ' Selection is cleared before the stacking so the walls are unselected once the beams
            ' are set.
            AxisDomains.SelectAllWalls(ELongBoolean.lbFalse)

2920:           VBDictSegments = 0
            WallGroupBuff = Nothing
            ' Each pass starts a new vertical group from the first remaining wall and removes that
            ' wall at once, so the outer loop always ends.
            While myWallDict.Count > 0
                VBDictSegments = 0
                Debug.Print("-------------------------------------------")
                Debug.Print("New virtual beam")
                WallGroupBuff = New MyWallGroup

29201:              WallGroupBuff.Wall = New List(Of MyWall)

29202:              WallGroupBuff.Wall.Add(myWallDict.Values(0))

29203:              WallGroupBuff.LineA = myWallDict.Values(0).TOP
29204:              WallGroupBuff.LineB = myWallDict.Values(0).BOTTOM
                Debug.Print("Top line := " & String.Join(", ", WallGroupBuff.LineA))
29205:              Debug.Print("Bottom line := " & String.Join(", ", WallGroupBuff.LineB))

29206:              myWallDict.Remove(myWallDict.Keys(0))

                lnDomainAddedToVBGroup = False
                Do
                    ' Reset at the start of every scan. The Do loop repeats only while a scan
                    ' found a wall, so it stops after a full pass with no match.
                    lnDomainAddedToVBGroup = False

                    For indexEnd = 0 To myWallDict.Count - 1
2921:                       VBLineDictBOTTOM = myWallDict.Values(indexEnd).BOTTOM
                        ' A wall whose BOTTOM shares a line with the group's top edge sits on top
                        ' of the group, so the group's top edge becomes that wall's TOP. For
                        ' example, walls A (TOP {15}) and B (BOTTOM {15}) started from A: B is
                        ' added and LineA becomes B's TOP.
                        If ContainsAnyElements(VBLineDictBOTTOM, WallGroupBuff.LineA) Then
                            WallGroupBuff.Wall.Add(myWallDict.Values(indexEnd))
                            WallGroupBuff.LineA = myWallDict.Values(indexEnd).TOP
                            lnDomainAddedToVBGroup = True
                            vbremoveDomainIndex = indexEnd
                            ' Only one wall is added per scan. The scan then restarts from
                            ' position 0 with the updated edges.
                            Exit For
                        ElseIf ContainsAnyElements(VBLineDictBOTTOM, WallGroupBuff.LineB) Then
                            WallGroupBuff.Wall.Add(myWallDict.Values(indexEnd))
                            ' When the candidate's BOTTOM shares a line with the group's bottom
                            ' edge, the code sets LineA, not LineB, to the candidate's TOP.
                            WallGroupBuff.LineA = myWallDict.Values(indexEnd).TOP
                            lnDomainAddedToVBGroup = True
                            vbremoveDomainIndex = indexEnd
                            Exit For
                        End If

                        VBLineDictTOP = myWallDict.Values(indexEnd).TOP
                        ' A wall whose TOP shares a line with the group's bottom edge hangs below
                        ' the group, and its BOTTOM becomes the new lower edge.
                        If ContainsAnyElements(VBLineDictTOP, WallGroupBuff.LineB) Then
                            WallGroupBuff.Wall.Add(myWallDict.Values(indexEnd))
                            WallGroupBuff.LineB = myWallDict.Values(indexEnd).BOTTOM
                            lnDomainAddedToVBGroup = True
                            vbremoveDomainIndex = indexEnd
                            Exit For
                        ElseIf ContainsAnyElements(VBLineDictTOP, WallGroupBuff.LineA) Then
                            WallGroupBuff.Wall.Add(myWallDict.Values(indexEnd))
                            ' When the candidate's TOP shares a line with the group's top edge,
                            ' LineB is set to the candidate's BOTTOM.
                            WallGroupBuff.LineB = myWallDict.Values(indexEnd).BOTTOM
                            lnDomainAddedToVBGroup = True
                            vbremoveDomainIndex = indexEnd
                            Exit For
                        End If
                    Next
                    If lnDomainAddedToVBGroup Then
                        Debug.Print("Added domain " & myWallDict.Values(vbremoveDomainIndex).ID)
                        ' Removing by Keys(position) after leaving the For loop keeps the loop
                        ' bound and positions valid while the loop runs.
                        myWallDict.Remove(myWallDict.Keys(vbremoveDomainIndex))
                        Debug.Print("Top line := " & String.Join(", ", WallGroupBuff.LineA))
                        Debug.Print("Bottom line := " & String.Join(", ", WallGroupBuff.LineB))
                    End If
                Loop While lnDomainAddedToVBGroup

29211:              Debug.Print("Finished virtual beam with:")

29212:              Debug.Print("Top line := " & String.Join(", ", WallGroupBuff.LineA))

29213:              Debug.Print("Bottom line := " & String.Join(", ", WallGroupBuff.LineB))
                ' Debug.Print writes only to the debug listeners, so the trace has no effect on
                ' the model.
                Debug.Print("----------------------------------------------------------------------------")

29214:              groups.Add(WallGroupBuff)

29215:              WallGroupBuff = Nothing
            End While
            If Not WallGroupBuff Is Nothing Then
                groups.Add(WallGroupBuff)
            End If
322:

        Else
            ' In the last mode, walls are only read, with no edge analysis, and each one becomes
            ' its own group below.
            For iDomain = LBound(ProblemDomainIDs) To UBound(ProblemDomainIDs)
                Application.DoEvents()
                If abbrechen Then GoTo Error_exit

                error_information = "Error in reading information of selected walls"
                ProblemDomain_ID = ProblemDomainIDs(iDomain)

                pbProgress.Value = (iDomain + 1) / (UBound(ProblemDomainIDs) + 1) * pbProgress.Maximum
                lblTime.Text = "Reading information of selected walls..."

                Dim myWallB As New MyWall
                myWallB.ID = ProblemDomainIDs(iDomain)
                myWallB.NormalVector = New RPoint3d
                AxisDomain = AxisDomains(myWallB.ID)
                Dim nor_wall As AxisVM.RPoint3d
                AxisDomain.GetNormalVector(nor_wall)
                ' The normal is stored as in the other modes, though the beam step reads the
                ' normal again from the domain.
                myWallB.NormalVector = nor_wall

                Dim ContourWallLines As Array = AxisDomain.ContourLines
                wallList.Add(myWallB)
            Next
            ' One group per wall, built in the same order as the selection.
            While wallList.Count > 0
                On Error GoTo Error_exit
                '----------------------------
                'Watchdog
                error_information = "Error in grouping walls"
                '-----------------------------
                Application.DoEvents()
                If abbrechen Then GoTo Error_exit
                wallGroup = New MyWallGroup
                wallGroup.Wall = New List(Of MyWall)
                wallGroup.Wall.Add(wallList(0))

                '-----------------------------------------------------------
                ' If 'not vertical' VB group will be separated to see better the groups in the AxisVM GUi speciallt in verticale elevation
                groups.Add(wallGroup)
                ' Removing index 0 shortens the queue by one each pass, so the loop runs once per
                ' wall.
                wallList.Remove(wallList(0))
            End While
        End If

325:        BtnSet.Visible = False
326:        pbProgress.Visible = True
327:        lblTime.Visible = True
328:        lblTime.Text = "Setting virtual beams..."

        error_information = "Error in setting virtual beams. "
329:        Dim error_occured As Boolean = False
292:        For indexGroup = 0 To groups.Count - 1
            ' Set per group so an error message names the beam phase.
            error_information = "Error in setting virtual beams for grouped walls."
            ' An invalid domain in an earlier group must not keep this group from being configured.
            error_occured = False
            ' Cancel check once per group before any call into AxisVirtualBeams.
            Application.DoEvents()
            If abbrechen Then GoTo Error_exit
293:            pbProgress.Value = (indexGroup + 1) / groups.Count * pbProgress.Maximum
294:            lblTime.Visible = True
295:            lblTime.Text = "Setting virtual beams..."

296:            Dim wallNumber As String = ""

297:            Dim WallsVB As List(Of MyWall) = groups(indexGroup).Wall

298:            Dim intervalVB() As Integer = New Integer(WallsVB.Count - 1) {}

299:            For itBC = 0 To WallsVB.Count - 1
300:                intervalVB(itBC) = WallsVB(itBC).ID
301:                wallNumber += intervalVB(itBC) & " "
302:
            Next
            ' Each group first tries the suffix 1, so several groups can ask for the same name.
            ' The -114 retry below then moves on to 2, 3 and so on.
            VBNameName_Counter = 1
303:            Me.Name = prefix & VBNameName_Counter.ToString(digits)
304:            beamParams.Name = Me.Name

            ' 0 means no matching reference found yet. The references are read by index 1 up to
            ' Count below.
            Dim refIdVB As Integer = 0

3041:           AxisDomain = AxisDomains.Item(intervalVB(0))
            Dim NormalVector As AxisVM.RPoint3d
            ' The normal of the group's first wall defines the beam's local z direction for the
            ' whole group.
            AxisDomain.GetNormalVector(NormalVector)

3042:           Dim ZeroPoint As New AxisVM.RPoint3d
            ZeroPoint.x = 0
            ZeroPoint.y = 0
            ZeroPoint.z = 0

            Dim vector_Ref As New AxisVM.RRefVector
            ' The reference vector runs from the origin to the normal, so its direction equals the
            ' normal's.
            vector_Ref.P1 = ZeroPoint
3043:           vector_Ref.P2 = NormalVector

            Dim data_Ref As New AxisVM.RRefData
            data_Ref.Vector = vector_Ref

3044:           Dim ref_sel As New AxisVM.RReference
            ref_sel.ReferenceType = EReferenceType.rtVector
            ' The reference is typed as a vector reference, matching the data put in
            ' ReferenceData.
            ref_sel.ReferenceData = data_Ref

            Dim ref_str As AxisVM.RReference
            'Watching out if the vector ref was already set:
3045:           For i = 0 To (AxisReferences.Count - 1)
                ' GetItem is called with i + 1 to cover the indices 1 to Count. The loop stops at
                ' the first match.
                AxisReferences.GetItem(i + 1, ref_str)
                ' Coordinates are compared for exact equality. Two groups whose first walls have
                ' the normal (1, 0, 0) share one reference, while a normal that differs even
                ' slightly creates a new one.
                If ref_str.ReferenceData.Vector.P1.x = ref_sel.ReferenceData.Vector.P1.x And ref_str.ReferenceData.Vector.P1.y = ref_sel.ReferenceData.Vector.P1.y And ref_str.ReferenceData.Vector.P1.z = ref_sel.ReferenceData.Vector.P1.z Then
                    If ref_str.ReferenceData.Vector.P2.x = ref_sel.ReferenceData.Vector.P2.x And ref_str.ReferenceData.Vector.P2.y = ref_sel.ReferenceData.Vector.P2.y And ref_str.ReferenceData.Vector.P2.z = ref_sel.ReferenceData.Vector.P2.z Then

                        'setting the refid for later use when setting the VB:
                        refIdVB = i + 1

                        ' The first matching reference is used, even if later ones match too.
                        Exit For
                    End If
                End If
            Next

3046:           If refIdVB = 0 Then
                ' Add returns the new reference's index, which becomes LocZVid, so each distinct
                ' normal gets one reference at most.
                refIdVB = AxisReferences.Add(ref_sel)
            End If

305:            beamParams.LocZVid = refIdVB

306:            If RDB_overwriteVB.Checked Then
307:                vb_error = AxisVirtualBeams.AddNewVirtualBeam(intervalVB, EVBDomainsDuplicateMode.ddmNoDuplication, beamParams)
                ' Any result below -114 is reported with the ID of the group's first wall.
                ' error_occured then skips the retry and SetVirtualBeamParams for this group only.
                If vb_error < -114 Then
                    'Domain index is invalid
                    MsgBox("Domain index is invalid. Virtual beam could not be set." & vbCrLf & "Concerned wall group: group containing wall ID" & groups(indexGroup).Wall(0).ID)
                    error_occured = True
                End If
                ' Counted after every call, whatever vb_error holds.
                addedVBCounter = addedVBCounter + 1
308:
            Else
309:                vb_error = AxisVirtualBeams.AddNewVirtualBeam(intervalVB, EVBDomainsDuplicateMode.ddmDuplication, beamParams)
                ' Same check for the duplication mode, in which AddNewVirtualBeam gets
                ' ddmDuplication instead of ddmNoDuplication.
                If vb_error < -114 Then
                    'Domain index is invalid
                    MsgBox("Domain index is invalid. Virtual beam could not be set." & vbCrLf & "Concerned wall group: group containing wall ID" & groups(indexGroup).Wall(0).ID)
                    error_occured = True
                End If
                addedVBCounter = addedVBCounter + 1
310:
            End If


            ' Only groups without an invalid domain reach the retry and the parameter update.
            If error_occured = False Then
                ' -114 is treated as a reason to retry the same walls under the next counter
                ' name, for example "RENVEFEN_01" followed by "RENVEFEN_02".
                While vb_error = -114
311:                    VBNameName_Counter = VBNameName_Counter + 1
312:                    Me.Name = prefix & VBNameName_Counter.ToString(digits)
313:                    beamParams.Name = Me.Name

314:                    If RDB_overwriteVB.Checked Then
315:                        vb_error = AxisVirtualBeams.AddNewVirtualBeam(intervalVB, EVBDomainsDuplicateMode.ddmNoDuplication, beamParams)
                        ' Each retry uses the same walls and mode as the first call, with only the
                        ' name changed.
                        addedVBCounter = addedVBCounter + 1
316:
                    Else
317:                        vb_error = AxisVirtualBeams.AddNewVirtualBeam(intervalVB, EVBDomainsDuplicateMode.ddmDuplication, beamParams)
                        ' Counted once per retry, like the first call.
                        addedVBCounter = addedVBCounter + 1
318:
                    End If
319:
                End While
320:                AxisVirtualBeams.SetVirtualBeamParams(vb_error, beamParams)
            End If
321:
        Next
356:        Application.DoEvents()
        ' Last cancel check before the model is refreshed and the save prompt is shown.
        If abbrechen = True Then GoTo Error_exit
357:        AxisDomains.SelectAllWalls(ELongBoolean.lbFalse)
358:        AxisModel.Refresh()
359:        AxisModel.BeginUpdate()
360:        AxisModel.EndUpdate()
361:        pbProgress.Visible = False
362:        fAxApp.Visible = ELongBoolean.lbTrue
363:        BtnSet.Visible = True
364:        pbProgress.Value = 0
365:        lblTime.Visible = False
        ' The current view is stored, switched to perspective and then restored, so the user ends
        ' up in the view they had.
        Dim oldView As EView = AxisModel.View
366:        AxisModel.View = EView.vPerspective
367:        AxisModel.View = oldView

368:        ToDoBeforeExit()

369:        msg = My.Resources.ResourceManager.GetString("VBfinished" & ResourceEnding)
370:        MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
371:        MsbStyle = MsgBoxStyle.SystemModal + MsgBoxStyle.Question + MsgBoxStyle.YesNo   ' Sets the style of the message box
372:        answer = MsgBox(msg, MsbStyle, MsbTitle)
373:        If answer = MsgBoxResult.Yes Then
374:            Dim modelName = AxisModel.FileName
375:            AxisModel.SaveToFile(modelName, ELongBoolean.lbTrue)
376:
        End If


377:        Me.Focus()
378:        Me.BringToFront()

        ' Keeps the normal path from falling into the handler.
        Exit Sub

' Reached by runtime errors through On Error GoTo and by the cancel jumps, which set abbrechen
' first.
Error_exit:

        ' A cancel reaches this point without an error, so the message is shown only when
        ' abbrechen is not set.
        If Not abbrechen Then
            ' Err.Erl gives the last numeric label passed before the error, which is why the
            ' body's statements carry numeric labels; ProblemDomain_ID and error_information add
            ' the wall and phase.
            MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name & vbCrLf & "ProblemDomainID" & ProblemDomain_ID & vbCrLf & error_information)
        End If

        ' DoInErrorHandler runs for both errors and cancels; afterward the walls are deselected,
        ' as on the normal path.
        DoInErrorHandler()
        AxisDomains.SelectAllWalls(ELongBoolean.lbFalse)
    End Sub

End Class
