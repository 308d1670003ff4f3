' Collects the vertical loads of an AxisVM model storey by storey and then starts the force
' calculation. Storey levels are first read from lbZ into the form's storey arrays, because every
' later storey lookup compares heights against GeschosseHöheZ. Each selected load is then fetched
' through the AxisVM load interface and assigned to a storey index, either from its lines, domain
' or member or from the z of its points or node. Its vertical resultant is added to Fall when load
' cases are chosen, or to Komb weighted by combination factors when a combination is chosen. The
' results stay in form-level fields, with a trace kept in LoadsSTR, and a NaN check decides
' whether CalculateFds and then Bericht run.
#Region "Imports"
Imports System.ComponentModel
Imports System.Math
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Windows.Forms.DataVisualization.Charting
Imports AxisVM
#End Region ' Imports

Partial Public Class ErsatzKraftMaske
    Inherits System.Windows.Forms.Form

#Region "Functions and Subroutines"
    ''' <summary>
    ''' Builds Fall or Komb from scratch on each call, since the per-storey arrays are reallocated
    ''' without Preserve, and then hands off to CalculateFds. Any runtime error jumps to Err_, which
    ''' reports the numbered label and closes the form, so a failure part way through never reaches
    ''' CalculateFds or the report.
    ''' </summary>
    Private Sub GetStoreysParameters()
        ' Storey index of the current load. Values 0 to AnzahlGeschosseErdbeben - 1 are real
        ' storeys, and every branch books a load only when I1 is below the storey count. I1 is a
        ' local that carries over from one load to the next unless a branch assigns it.
        Dim I1 As Long
        Dim LineElementId As Long ' Element Id of the current load (line, member, domain or node)
        Dim LoadType As AxisVM.ELoadType 'all Load Types
        ' Load index; the main loop runs it from 0 up to and including AxisLoads.Count.
        Dim j As Long
        ' Number of lines that GetLines put into AxisLinesInvolved. Above 1, the storey comes from
        ' all of them; otherwise it comes from the line id in slot 1.
        Dim P As Long
        Dim LoadResult As Long
        ' Position in CheckedLoadsfromCombinations, counted from 1, while that list is copied into
        ' CombinationIndexandLoads.
        Dim CombLoad As Long
10:     On Error GoTo Err_
20:     System.Windows.Forms.Application.DoEvents()
        ' The DoEvents just before lets queued clicks run, so a cancel made before this point is
        ' seen here and CANCELHANDLER is entered.
        If Cancel_Clicked = True Then CANCELHANDLER()

30:     LinePosition = 1
60:     Timer1.Start()

70:     AnzahlGeschosseErdbeben = lbGeschosse.Items.Count
80:     ReDim FdiX(AnzahlGeschosseErdbeben)
90:     ReDim FdiY(AnzahlGeschosseErdbeben)
100:    ReDim Fall(AnzahlGeschosseErdbeben)
        ' Each per-storey array gets an upper bound equal to the storey count, which is one slot
        ' more than there are storeys. Index AnzahlGeschosseErdbeben is therefore in range, so the
        ' log line further down can read Fall(I1) and Komb(I1) even for a load that matched no
        ' storey. Because no Preserve is used, every slot restarts at zero.
        ReDim Komb(AnzahlGeschosseErdbeben)

120:    ReDim GeschosseHöheZ(AnzahlGeschosseErdbeben)
        ReDim LevelZinAxis(AnzahlGeschosseErdbeben)
130:    ReDim GeschosseHöhe(AnzahlGeschosseErdbeben)
140:    ReDim ZixGxQ(AnzahlGeschosseErdbeben)

        ' Both check strings are rebuilt on each call and get one slash-terminated entry per
        ' storey, a storey label in one and a level such as "9m/" in the other.
        ParameterFürKontroll = ""
        DatenFürKontroll = ""

        '----------------Get Storey Parameters' Z and H for Ersatzkraftverfahren
150:    i = 0
160:    Do Until i = AnzahlGeschosseErdbeben
            ' Storeys are read in list order. The last entry's height equals its own Z, and every
            ' other height is its Z minus the next entry's Z, so lbZ = 9, 6, 3 gives heights 3, 3,
            ' 3. Heights come out positive only when lbZ runs from the top storey down, and the
            ' storey bands used for point and node loads rely on the same order.
            System.Windows.Forms.Application.DoEvents()
170:        GeschosseHöheZ(i) = lbZ.Items.Item(i)
            ' Example: a list value of 6 with tbEinspannH.Value = 1 gives GeschosseHöheZ = 6 and
            ' LevelZinAxis = 7. The point and node scans further down apply the same relation in
            ' reverse, subtracting tbEinspannH.Value from a model z before comparing it with
            ' GeschosseHöheZ.
            LevelZinAxis(i) = lbZ.Items.Item(i) + tbEinspannH.Value
180:        If i = AnzahlGeschosseErdbeben - 1 Then
190:            GeschosseHöhe(i) = lbZ.Items.Item(i)
200:
            Else
210:            GeschosseHöhe(i) = lbZ.Items.Item(i) - lbZ.Items.Item(i + 1)
220:
            End If
            ' Labels count down, so with three storeys index 0 is labelled storey 3 and the last
            ' index storey 1, matching the top-down order of lbZ.
            ParameterFürKontroll &= My.Resources.ResourceManager.GetString("Geschoss" & ResourceEnding) & " " & AnzahlGeschosseErdbeben - i & "/"
            DatenFürKontroll &= lbZ.Items.Item(i) & "m/"
230:        i = i + 1
240:
        Loop
        ' Appends the storey count and then every GeschosseHöheZ slot to the running log. LBound
        ' to UBound also covers the spare slot at index AnzahlGeschosseErdbeben, which the storey
        ' loop above leaves at zero, so one more value than the count is written.
        LoadsSTR = LoadsSTR & AnzahlGeschosseErdbeben & " "
        For StoreyIndex As Integer = LBound(GeschosseHöheZ) To UBound(GeschosseHöheZ)
            Application.DoEvents()
            LoadsSTR = LoadsSTR & GeschosseHöheZ(StoreyIndex) & " "
        Next
        '---------------------------------------
250:    NumberofLoadGroups = AxisLoadGroups.Count
260:    NumberofLoadCases = AxisLoadCases.Count
270:    NumberofLoads = AxisLoads.Count
280:    AxisMembers = AxisModel.Members
        '--------------------Read all load parameters correspond to storey
290:    LengthIdS = {1}
        ' Receives the raw record of one load from AxisLoads.GetLoad. The typed branches below
        ' turn it into bytes and read it as the structure that belongs to the load type.
        Dim Idloads As Array
300:    Idloads = Array.CreateInstance(GetType(Integer), LengthIdS, lowerBounds)
        Dim IdPair(1) As Long
        ' The object creator serves here only to build the AxisLines3d collection that GetPoly
        ' refills for every polygon-based load.
        Dim AxisObjectCreator As AxisVM.AxisVMObjectCreator
310:    AxisObjectCreator = fAxApp.ObjectCreator
        ' A single collection is reused for all polygon loads. The arrays built from it are
        ' resized from its Count on each use, so a short polygon after a long one does not read
        ' stale edges.
        Dim AxisLines3d As AxisVM.AxisVMLines3d
320:    AxisLines3d = AxisObjectCreator.NewLines3d()
330:    LengthIdS = {15}
        ' Integer buffer with fifteen entries that GetLines fills for member and associated loads.
        ' The domain branches replace it with the array ContourLines returns, so after such a load
        ' its size follows that domain's contour.
        Dim AxisLinesInvolved As Array = Array.CreateInstance(GetType(Integer), LengthIdS, lowerBounds)
        ' Checking which LoadGroup has to be used depend on the earthquake load states
        If rbLastfaelle.Checked Then
            ' In load-case mode every checked node overwrites SelNodeLF, so the last checked load
            ' case wins. Node position i maps to the 1-based load case index i + 1.
            i = 0
            Do While i <> tvSLastfaelle.Nodes.Count
                If tvSLastfaelle.Nodes(i).Checked = True Then
                    SelNodeLF = AxisLoadCases.get_UID(i + 1)
                End If
                i = i + 1
            Loop
        ElseIf rbLastkombi.Checked Then
            ' Same scan for combinations: SelNodeLK ends up holding the UID of the last checked
            ' combination node.
            i = 0
            Do While i <> tvSLastkombi.Nodes.Count
                If tvSLastkombi.Nodes(i).Checked = True Then
                    SelNodeLK = AxisLoadCombinations.get_UID(i + 1)
                End If
                i = i + 1
            Loop

        End If

        '-----------------------
340:
370:    i = 0
380:    Do While Not (i = tvSLastkombi.Nodes.Count)
390:        If tvSLastkombi.Nodes(i).Checked = True Then
400:            LoadsFromComb = AxisLoadCombinations.GetCombination(i + 1, LoadFactors, CheckedLoadsfromCombinations)
410:            CombLoad = 1
420:            Do Until CombLoad = UBound(CheckedLoadsfromCombinations) + 1
430:                CombinationIndexandLoads(i + 1, CombLoad) = CheckedLoadsfromCombinations(CombLoad)
440:                CombLoad = CombLoad + 1
450:
                Loop
460:            Exit Do
            End If
480:        i = i + 1
490:
        Loop

500:    j = 0
510:    Do Until j > AxisLoads.Count
            ' By this point LoadFactors and CheckedLoadsfromCombinations hold the factors and
            ' load-case ids of the first checked node in tvSLastkombi. That fetch loop runs
            ' whichever radio button is set and exits at the first hit. Every combination branch
            ' reads both lists from index 1 to UBound. j then walks all load indices, yielding to
            ' the UI on each pass.
            System.Windows.Forms.Application.DoEvents()
            '---------Cancel Button-----------
520:        System.Windows.Forms.Application.DoEvents()
            ' A cancel is polled once per load. In the filter that follows, VB's And evaluates
            ' both operands, so get_LoadType is called even for loads that CheckIfLoadisSelected
            ' rejects. Beam thermal loads are never booked.
            If Cancel_Clicked = True Then CANCELHANDLER()
530:        If CheckIfLoadisSelected(j) = True And AxisLoads.get_LoadType(j) <> ELoadType.ltBeamThermal Then
540:            LoadType = AxisLoads.get_LoadType(j) ' Defines the LoadType of Each LoadID
550:            If LoadType = ELoadType.ltBeamSelfWeight Then
560:                LineElementId = AxisLoads.get_ElementId(j) 'Attached Line belong to Each Line Id of Element
570:                AxisLine = AxisLines.Item(LineElementId)
580:                I1 = CheckElementStoreyFromLine(AxisLine)
590:
600:                If I1 < AnzahlGeschosseErdbeben Then
601:                    If rbLastfaelle.Checked = True Then
602:                        Fall(I1) += AxisLine.Weight / 100
604:
                        Else
                            ' Combination mode: the load counts once for every position whose
                            ' load-case id equals this load's case, scaled by the factor at that
                            ' position. Example: cases 2 and 5 with factors 1.35 and 1.5 and a
                            ' Weight of 400 on case 5 add 1.5 * 400 / 100 = 6 to Komb(I1). A load
                            ' whose case is not in the combination adds nothing, and a case listed
                            ' twice is counted twice.
                            For i = 1 To UBound(CheckedLoadsfromCombinations)
                                If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                    Komb(I1) += (LoadFactors(i) * AxisLine.Weight) / 100
                                End If
                            Next
620:
                        End If
                    End If
630:
                ElseIf LoadType = ELoadType.ltDomainSelfWeight Then
640:                LineElementId = AxisLoads.get_ElementId(j)
650:                AxisDomain = AxisDomains.Item(LineElementId)
660:                AxisLinesInvolved = AxisDomain.ContourLines
670:                I1 = CheckElementStorey(ConvertToInt64(AxisLinesInvolved))
680:                If I1 < AnzahlGeschosseErdbeben Then
                        ' The domain's storey comes from its contour lines, passed as 64-bit ids
                        ' to CheckElementStorey. As in every self-weight branch, Weight is divided
                        ' by 100 and added, while the typed force branches further down subtract
                        ' their values.
                        If rbLastfaelle.Checked = True Then
690:                        Fall(I1) += AxisDomain.Weight / 100
                        Else
                            For i = 1 To UBound(CheckedLoadsfromCombinations)
                                If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                    Komb(I1) += (LoadFactors(i) * AxisDomain.Weight) / 100
                                End If
                            Next
700:
                        End If
                        '(Schuettmasse)
                    End If
710:
                ElseIf LoadType = ELoadType.ltRibSelfWeight Then
720:                LineElementId = AxisLoads.get_ElementId(j)
730:                AxisLine = AxisLines.Item(LineElementId)
740:                I1 = CheckElementStoreyFromLine(AxisLine)
750:                If I1 < AnzahlGeschosseErdbeben Then
                        ' Rib self weight takes its storey from the single line given by the
                        ' element id, the same way as beam self weight.
                        If rbLastfaelle.Checked = True Then
760:                        Fall(I1) += AxisLine.Weight / 100
                        Else
                            For i = 1 To UBound(CheckedLoadsfromCombinations)
                                If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                    Komb(I1) += (LoadFactors(i) * AxisLine.Weight) / 100
                                End If
                            Next
                        End If
770:
                    End If
780:
                ElseIf LoadType = ELoadType.ltMemberSelfWeight Then
790:                LineElementId = AxisLoads.get_ElementId(j)
800:                AxisMember = AxisMembers.Item(LineElementId)
810:                P = AxisMember.GetLines(AxisLinesInvolved)
820:                I1 = CheckElementStorey(ConvertToInt64(AxisLinesInvolved))
830:                If I1 < AnzahlGeschosseErdbeben Then
                        ' A member can span several lines. GetLines fills AxisLinesInvolved and
                        ' all of them go to CheckElementStorey, unlike the member force branches
                        ' below, which switch to a single-line lookup when P is not above 1.
                        If rbLastfaelle.Checked = True Then
840:                        Fall(I1) += AxisMember.Weight / 100
                        Else
                            For i = 1 To UBound(CheckedLoadsfromCombinations)
                                If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                    Komb(I1) += (LoadFactors(i) * AxisMember.Weight) / 100
                                End If
                            Next
                        End If
850:
                    End If
860:
                Else
870:                LoadResult = AxisLoads.GetLoad(j, Idloads)

880:                If LoadType = ELoadType.ltBeamConcentrated Then
                        'Struktur von Beam Load Concentrated
890:
                        ' Every load that is not self weight is read with GetLoad into Idloads,
                        ' turned into bytes and mapped onto the record type for this LoadType, so
                        ' the structure named here must match the branch. Forces are subtracted,
                        ' so a downward Fgz of -20 raises the storey sum by 20.
                        Dim LoadRibDistributed As RLoadBeamConcentrated = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadBeamConcentrated))
                        'LineId returns the Line Id the load belongs to.
900:                    LineElementId = LoadRibDistributed.LineId
910:                    AxisLine = AxisLines(LineElementId)
920:                    AxisLinesInvolved(1) = LineElementId
930:                    I1 = CheckElementStoreyFromLine(AxisLine)
940:                    If I1 < AnzahlGeschosseErdbeben Then
950:                        If rbLastfaelle.Checked = True Then
960:                            Fall(I1) -= LoadRibDistributed.Fgz
970:
                            Else
                                ' Example: a factor of 1.5 on this load's case and Fgz = -20 raise
                                ' Komb(I1) by 30.
                                For i = 1 To UBound(CheckedLoadsfromCombinations)
                                    If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                        Komb(I1) -= LoadFactors(i) * LoadRibDistributed.Fgz
                                    End If
                                Next
                            End If
980:
990:
1000:
                        End If
1010:
                    ElseIf LoadType = ELoadType.ltBeamDistributed Then
1020:
                        ' Resultant of a linearly varying load over Position2 - Position1. The
                        ' equal and one-zero branches give the same value as the trapezoid rule in
                        ' the last branch. Example: qz1 = -2, qz2 = -4, Position1 = 2, Position2 =
                        ' 5 gives (-6) * 3 / 2 = -9, so the storey sum rises by 9. If Position1 is
                        ' greater than Position2, the product changes sign.
                        Dim LoadRibDistributed As RLoadBeamDistributed = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadBeamDistributed))
1030:                   LineElementId = LoadRibDistributed.LineId
1040:                   AxisLine = AxisLines(LineElementId)
1050:                   AxisLinesInvolved(1) = LineElementId
1060:                   I1 = CheckElementStoreyFromLine(AxisLine)
1070:                   If I1 < AnzahlGeschosseErdbeben Then
1080:                       If LoadRibDistributed.qz1 = LoadRibDistributed.qz2 Then
                                If rbLastfaelle.Checked = True Then
1090:                               Fall(I1) -= LoadRibDistributed.qz1 * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1)
1110:
                                Else
                                    ' The combination branches apply the same resultant as the
                                    ' load-case line above, multiplied by the factor of each
                                    ' combination position that matches this load's case.
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadRibDistributed.qz1 * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1))
                                        End If
                                    Next
                                End If
1140:
                            ElseIf LoadRibDistributed.qz1 = 0 Then
                                If rbLastfaelle.Checked = True Then
1150:                               Fall(I1) -= LoadRibDistributed.qz2 * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1) / 2
1170:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadRibDistributed.qz2 * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1) / 2)
                                        End If
                                    Next
                                End If
1200:
                            ElseIf LoadRibDistributed.qz2 = 0 Then
                                If rbLastfaelle.Checked = True Then
1210:                               Fall(I1) -= LoadRibDistributed.qz1 * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1) / 2
1230:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadRibDistributed.qz1 * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1) / 2)
                                        End If
                                    Next
                                End If
1260:
                            Else
                                If rbLastfaelle.Checked = True Then
1270:                               Fall(I1) -= (LoadRibDistributed.qz1 + LoadRibDistributed.qz2) * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1) / 2
1290:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * ((LoadRibDistributed.qz1 + LoadRibDistributed.qz2) * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1) / 2)
                                        End If
                                    Next
                                End If
1320:
                            End If
1330:
                        End If
1340:
                        '-------------------------------
                    ElseIf LoadType = ELoadType.ltBeamMemberConcentrated Then
1350:
                        ' Member loads name a whole member. GetLines collects its lines, and their
                        ' count P decides how the storey is found.
                        Dim LoadBeamMemberConcentrated As RLoadBeamMemberConcentrated = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadBeamMemberConcentrated))
1360:                   LineElementId = LoadBeamMemberConcentrated.MemberID
                        'memberID: ein kompletter Träger aus Linien
1370:                   AxisMember = AxisMembers(LineElementId)
1380:                   P = AxisMember.GetLines(AxisLinesInvolved)
1390:                   If P > 1 Then
                            ' With more than one line, the storey comes from the full set of
                            ' member lines.
                            I1 = CheckElementStorey(ConvertToInt64(AxisLinesInvolved))
                        Else
                            ' With P not above 1, the line id in slot 1 of the buffer is looked up
                            ' directly as a single line.
                            AxisLine = AxisLines(AxisLinesInvolved(1))
                            I1 = CheckElementStoreyFromLine(AxisLine)
                        End If

1400:                   If I1 < AnzahlGeschosseErdbeben Then
                            ' Fgz is booked on the storey as one force, wherever along the member
                            ' it acts.
                            If rbLastfaelle.Checked = True Then
1410:                           Fall(I1) -= LoadBeamMemberConcentrated.Fgz
1430:
                            Else
                                For i = 1 To UBound(CheckedLoadsfromCombinations)
                                    If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                        Komb(I1) -= LoadFactors(i) * LoadBeamMemberConcentrated.Fgz
                                    End If
                                Next
                            End If
1450:
1460:
                        End If
1470:
                    ElseIf LoadType = ELoadType.ltBeamMemberDistributed Then
1480:
                        ' Member distributed loads use the member-to-lines storey lookup and the
                        ' qz end values over Position1 to Position2.
                        Dim LoadBeamMemberDistributed As RLoadBeamMemberDistributed = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadBeamMemberDistributed))
1490:                   LineElementId = LoadBeamMemberDistributed.MemberID
                        'memberID: ein kompletter Träger aus Linien
1500:                   AxisMember = AxisMembers(LineElementId)
1510:                   P = AxisMember.GetLines(AxisLinesInvolved)
1520:                   If P > 1 Then
                            I1 = CheckElementStorey(ConvertToInt64(AxisLinesInvolved))
                        Else
                            AxisLine = AxisLines(AxisLinesInvolved(1))
                            I1 = CheckElementStoreyFromLine(AxisLine)
                        End If
1530:                   If I1 < AnzahlGeschosseErdbeben Then
1540:                       If LoadBeamMemberDistributed.qz1 = LoadBeamMemberDistributed.qz2 Then
                                ' Uniform case: qz1 = qz2 = -5 from Position1 = 0 to Position2 = 4
                                ' gives -20, so the sum rises by 20. The other branches halve the
                                ' sum of the end values; for example, qz1 = -5 and qz2 = 0 over
                                ' the same span give -10, raising the sum by 10.
                                If rbLastfaelle.Checked = True Then
1550:                               Fall(I1) -= LoadBeamMemberDistributed.qz1 * (LoadBeamMemberDistributed.Position2 - LoadBeamMemberDistributed.Position1)
1570:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadBeamMemberDistributed.qz1 * (LoadBeamMemberDistributed.Position2 - LoadBeamMemberDistributed.Position1))
                                        End If
                                    Next
                                End If
1600:
                            ElseIf LoadBeamMemberDistributed.qz1 = 0 Then
                                If rbLastfaelle.Checked = True Then
1610:                               Fall(I1) -= LoadBeamMemberDistributed.qz2 * (LoadBeamMemberDistributed.Position2 - LoadBeamMemberDistributed.Position1) / 2
1630:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadBeamMemberDistributed.qz2 * (LoadBeamMemberDistributed.Position2 - LoadBeamMemberDistributed.Position1) / 2)
                                        End If
                                    Next
                                End If
1660:
                            ElseIf LoadBeamMemberDistributed.qz2 = 0 Then
                                If rbLastfaelle.Checked = True Then
1670:                               Fall(I1) -= LoadBeamMemberDistributed.qz1 * (LoadBeamMemberDistributed.Position2 - LoadBeamMemberDistributed.Position1) / 2
1690:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadBeamMemberDistributed.qz1 * (LoadBeamMemberDistributed.Position2 - LoadBeamMemberDistributed.Position1) / 2)
                                        End If
                                    Next
                                End If
1720:
                            Else
                                If rbLastfaelle.Checked = True Then
1730:                               Fall(I1) -= (LoadBeamMemberDistributed.qz1 + LoadBeamMemberDistributed.qz2) * (LoadBeamMemberDistributed.Position2 - LoadBeamMemberDistributed.Position1) / 2
1750:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * ((LoadBeamMemberDistributed.qz1 + LoadBeamMemberDistributed.qz2) * (LoadBeamMemberDistributed.Position2 - LoadBeamMemberDistributed.Position1) / 2)
                                        End If
                                    Next
                                End If
1780:
                            End If
1790:
                        End If
1800:
                    ElseIf LoadType = ELoadType.ltDomainConcentrated Then
1810:
                        ' A domain concentrated force takes the storey of the domain it sits on,
                        ' found through the domain's contour lines and not from the force
                        ' position.
                        Dim LoadDomainConcentrated As RLoadDomainConcentrated = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadDomainConcentrated))
                        'Fläche einer Last
1820:                   LineElementId = LoadDomainConcentrated.DomainId
1830:                   AxisDomain = AxisDomains.Item(LineElementId)
1840:                   AxisLinesInvolved = AxisDomain.ContourLines
1850:                   I1 = CheckElementStorey(ConvertToInt64(AxisLinesInvolved))
1860:                   If I1 < AnzahlGeschosseErdbeben Then
                            ' Fz is subtracted directly; no area or length scaling applies.
                            If rbLastfaelle.Checked = True Then
1870:                           Fall(I1) -= LoadDomainConcentrated.Fz
1890:
                            Else
                                For i = 1 To UBound(CheckedLoadsfromCombinations)
                                    If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                        Komb(I1) -= LoadFactors(i) * LoadDomainConcentrated.Fz
                                    End If
                                Next
                            End If
1920:
                        End If
1930:
                    ElseIf LoadType = ELoadType.ltDomainConstant Then
1940:
                        ' A constant domain load is spread over the whole domain as qz times the
                        ' domain's Area. Example: qz = -3 on a domain of Area 12 raises the storey
                        ' sum by 36.
                        Dim LoadDomainConstant As RLoadDomainConstant = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadDomainConstant))
1950:                   LineElementId = LoadDomainConstant.DomainId
1960:                   AxisDomain = AxisDomains.Item(LineElementId)
1970:                   AxisLinesInvolved = AxisDomain.ContourLines
1980:                   I1 = CheckElementStorey(ConvertToInt64(AxisLinesInvolved))
1990:                   If I1 < AnzahlGeschosseErdbeben Then
                            If rbLastfaelle.Checked = True Then
2000:                           Fall(I1) -= LoadDomainConstant.qz * (AxisDomains.Item(LineElementId).Area)
2020:
                            Else
                                For i = 1 To UBound(CheckedLoadsfromCombinations)
                                    If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                        Komb(I1) -= LoadFactors(i) * LoadDomainConstant.qz * (AxisDomains.Item(LineElementId).Area)
                                    End If
                                Next
                            End If
2050:
                        End If
2060:
                    ElseIf LoadType = ELoadType.ltDomainPolyArea Then
2070:
                        ' Polygon area loads carry their own outline. GetPoly fills AxisLines3d
                        ' with its edges, and each edge's end points are copied out below for both
                        ' the area and the storey scan.
                        Dim LoadDomainPolyArea As RLoadDomainPolyArea = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadDomainPolyArea))
2080:                   AxisLoads.GetPoly(j, AxisLines3d)
                        ' Filled from index 1 to Count; slot 0 stays unused.
                        Dim LinesPoly3D As RLine3d()
2090:                   ReDim LinesPoly3D(AxisLines3d.Count)
                        ' Two points per edge, P1 at the odd and P2 at the even index, so edge 3
                        ' fills slots 5 and 6. The storey scan walks every slot from 1 to 2 *
                        ' Count.
                        Dim ProofPoints3D As RPoint3d()
2100:                   ReDim ProofPoints3D(AxisLines3d.Count * 2)
                        ' The X, Y and Z lists hold the start point of each edge at index 1 to
                        ' Count, plus one closing vertex at Count + 1.
                        Dim XPolys3D() As Double
2110:                   ReDim XPolys3D(AxisLines3d.Count + 1)
                        Dim YPolys3D() As Double
2120:                   ReDim YPolys3D(AxisLines3d.Count + 1)
                        Dim zPolys3D() As Double
2130:                   ReDim zPolys3D(AxisLines3d.Count + 1)
                        'Nodal Coordinates @ Node of Poly3D
2140:                   i = 1
2150:                   n = 1
2160:                   Do While Not (i > AxisLines3d.Count)
2170:                       AxisLines3d.GetItem(i, LinesPoly3D(i))
2180:                       ProofPoints3D(n) = LinesPoly3D(i).P1
2190:                       ProofPoints3D(n + 1) = LinesPoly3D(i).P2
2200:                       XPolys3D(i) = ProofPoints3D(n).x
2210:                       YPolys3D(i) = ProofPoints3D(n).Y
2220:                       zPolys3D(i) = ProofPoints3D(n).z
2230:                       i = i + 1
2240:                       n = n + 2
2250:
                        Loop

2260:                   XPolys3D(i) = ProofPoints3D(n - 2).x
2270:                   YPolys3D(i) = ProofPoints3D(n - 2).Y
2280:                   zPolys3D(i) = ProofPoints3D(n - 2).z
2290:
                        ' After the loop n equals 2 * Count + 1, so n - 2 points at the P1 of the
                        ' last edge. With four edges, slot 5 repeats point 7, the start of edge 4.
                        ' GetLoadArea then receives the three lists, and its result multiplies P3
                        ' below.
                        Dim Areaelement = GetLoadArea(XPolys3D, YPolys3D, zPolys3D)

                        'hier nun Lastverteilung über Höhe
2310:                   n = 1
2320:                   Do While n <= UBound(ProofPoints3D)
2330:                       i = AnzahlGeschosseErdbeben - 1
2340:                       Do While i >= 0
2350:                           If i = AnzahlGeschosseErdbeben - 1 Then
2360:                               If ProofPoints3D(n).z - tbEinspannH.Value > 0 And ProofPoints3D(n).z - tbEinspannH.Value <= GeschosseHöheZ(i) Then
2370:                                   I1 = i
2380:
                                    Else
2390:                                   I1 = I1
2400:
                                    End If
2410:
                                ElseIf i = 0 Then
                                    ' The scan runs from the lowest storey (index Count - 1) up to
                                    ' index 0, with h = z - tbEinspannH.Value. The lowest storey
                                    ' takes 0 < h <= Z(Count - 1), a middle storey i takes Z(i +
                                    ' 1) < h <= Z(i), and the top storey takes any h above Z(1)
                                    ' with no upper limit. Example: base 1, Z = 9, 6, 3 and z = 5
                                    ' give h = 4, storey index 1. Points at or below the base
                                    ' change nothing.
                                    If ProofPoints3D(n).z - tbEinspannH.Value > GeschosseHöheZ(i + 1) Then
                                        I1 = i
                                    Else
                                        I1 = I1
                                    End If
2420:
                                ElseIf ProofPoints3D(n).z - tbEinspannH.Value > GeschosseHöheZ(i + 1) And ProofPoints3D(n).z - tbEinspannH.Value <= GeschosseHöheZ(i) Then
2430:                               I1 = i
2440:
                                Else
2450:                               I1 = I1
2460:
2470:
                                End If
2480:                           i = i - 1
2490:
                            Loop
2500:                       n = n + 1
2510:
                        Loop
2520:                   If I1 < AnzahlGeschosseErdbeben Then
                            ' Each later point overrides an earlier one, so the load goes to the
                            ' storey of the last point in ProofPoints3D that lies inside a band. A
                            ' polygon crossing several storeys is booked as a whole on that one,
                            ' here as P3 times Areaelement.
                            If rbLastfaelle.Checked = True Then
2530:                           Fall(I1) -= LoadDomainPolyArea.P3 * Areaelement
2550:
                            Else
                                For i = 1 To UBound(CheckedLoadsfromCombinations)
                                    If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                        Komb(I1) -= LoadFactors(i) * LoadDomainPolyArea.P3 * Areaelement
                                    End If
                                Next
                            End If
2580:
                        End If
2590:
                    ElseIf LoadType = ELoadType.ltDomainLinear Then
2600:
                        ' A linear domain load is booked as P3 times the domain Area, with the
                        ' storey taken from the domain's contour lines.
                        Dim LoadDomainLinear As RLoadDomainLinear = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadDomainLinear))
2610:                   LineElementId = LoadDomainLinear.DomainId
2620:                   AxisDomain = AxisDomains.Item(LineElementId)
2630:                   AxisLinesInvolved = AxisDomain.ContourLines
2640:                   I1 = CheckElementStorey(ConvertToInt64(AxisLinesInvolved))
2650:                   If I1 < AnzahlGeschosseErdbeben Then
                            If rbLastfaelle.Checked = True Then
2660:                           Fall(I1) -= (LoadDomainLinear.P3 * (AxisDomains.Item(LineElementId).Area))
2680:
                            Else
                                For i = 1 To UBound(CheckedLoadsfromCombinations)
                                    If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                        Komb(I1) -= LoadFactors(i) * (LoadDomainLinear.P3 * (AxisDomains.Item(LineElementId).Area))
                                    End If
                                Next
                            End If
2710:
                        End If
2720:
                    ElseIf LoadType = ELoadType.ltLoadDomainPolyLine Then
2730:
                        ' Polygon line loads get their edges from GetPoly. Their total length and
                        ' the height of their points decide the booked amount and the storey.
                        Dim LoadDomainPolyLine As RLoadDomainPolyLine = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadDomainPolyLine))
                        'hier polygon zug load für beliebige fläche
2740:                   AxisLoads.GetPoly(j, AxisLines3d)
2750:
                        ' Sum of straight 3D edge lengths, restarted for each load. Example: edges
                        ' from (0,0,0) to (3,4,0) and on to (3,4,12) give 5 + 12 = 17.
                        Dim LengthPoly3D As Double = 0
                        Dim LinesPoly3D As RLine3d()
2760:                   ReDim LinesPoly3D(AxisLines3d.Count)
                        Dim ProofPoints3D As RPoint3d()
2770:                   ReDim ProofPoints3D(AxisLines3d.Count * 2)
2780:                   i = 1
2790:                   n = 1
2800:                   Do While Not (i > AxisLines3d.Count)
2810:                       AxisLines3d.GetItem(i, LinesPoly3D(i))
2820:                       ProofPoints3D(n) = LinesPoly3D(i).P1
2830:                       ProofPoints3D(n + 1) = LinesPoly3D(i).P2
2840:                       LengthPoly3D += Sqrt((ProofPoints3D(n).x - ProofPoints3D(n + 1).x) ^ 2 + (ProofPoints3D(n).y - ProofPoints3D(n + 1).y) ^ 2 + (ProofPoints3D(n).z - ProofPoints3D(n + 1).z) ^ 2)
2850:                       i = i + 1
2860:                       y = y + 1
2870:                       n = n + 2
2880:
                        Loop

                        'hier nun Fgz lastverteilungsfaktor bestimmung
2900:                   n = 1
2910:                   Do While n <= UBound(ProofPoints3D)
2920:                       i = AnzahlGeschosseErdbeben - 1
2930:                       Do While i >= 0
2940:                           If i = AnzahlGeschosseErdbeben - 1 Then
2950:                               If ProofPoints3D(n).z - tbEinspannH.Value > 0 And ProofPoints3D(n).z - tbEinspannH.Value <= GeschosseHöheZ(i) Then
2960:                                   I1 = i
2970:
                                    Else
2980:                                   I1 = I1
2990:
                                    End If
3000:
                                ElseIf i = 0 Then
                                    ' Same bottom-up storey bands as in the polygon area branch.
                                    ' Again, the last polyline point that lies inside a band sets
                                    ' I1.
                                    If ProofPoints3D(n).z - tbEinspannH.Value > GeschosseHöheZ(i + 1) Then
                                        I1 = i
                                    Else
                                        I1 = I1
                                    End If
3010:
                                ElseIf ProofPoints3D(n).z - tbEinspannH.Value > GeschosseHöheZ(i + 1) And ProofPoints3D(n).z - tbEinspannH.Value <= GeschosseHöheZ(i) Then
3020:                               I1 = i
3030:
                                Else
3040:                               I1 = I1
3050:
3060:
                                End If
3070:                           i = i - 1
3080:
                            Loop
3090:                       n = n + 1
3100:
                        Loop
3110:                   If I1 < AnzahlGeschosseErdbeben Then
3120:                       If LoadDomainPolyLine.pz1 = LoadDomainPolyLine.pz2 Then
                                ' pz times the summed length. One end at zero halves that product,
                                ' and two different nonzero ends use their mean. Example: pz1 = -2
                                ' and pz2 = -6 over a length of 17 give -68, raising the sum by
                                ' 68.
                                If rbLastfaelle.Checked = True Then
3130:                               Fall(I1) -= LoadDomainPolyLine.pz1 * LengthPoly3D
3150:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadDomainPolyLine.pz1 * LengthPoly3D)
                                        End If
                                    Next
                                End If
3180:
                            ElseIf LoadDomainPolyLine.pz1 = 0 Then
                                If rbLastfaelle.Checked = True Then
3190:                               Fall(I1) -= (LoadDomainPolyLine.pz2 * LengthPoly3D / 2)
3210:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadDomainPolyLine.pz2 * LengthPoly3D / 2)
                                        End If
                                    Next
                                End If
3240:
                            ElseIf LoadDomainPolyLine.pz2 = 0 Then
                                If rbLastfaelle.Checked = True Then
3250:                               Fall(I1) -= (LoadDomainPolyLine.pz1 * LengthPoly3D / 2)
3270:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadDomainPolyLine.pz1 * LengthPoly3D / 2)
                                        End If
                                    Next
                                End If
3300:
                            Else
                                If rbLastfaelle.Checked = True Then
3310:
3320:                               Fall(I1) -= ((LoadDomainPolyLine.pz1 + LoadDomainPolyLine.pz2) * LengthPoly3D / 2)
3330:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * ((LoadDomainPolyLine.pz1 + LoadDomainPolyLine.pz2) * LengthPoly3D / 2)
                                        End If
                                    Next
                                End If
3360:
                            End If
3370:
                        End If
3380:
                    ElseIf LoadType = ELoadType.ltDomainPolyAssoc Then
3390:
                        ' For associated polygon loads, the storey follows the lines that
                        ' AxisLoads.GetLines returns for this load, not the polygon points.
                        Dim LoadPolyAssoc As RLoadDomainPolyAssoc = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadDomainPolyAssoc))
                        ' This element id is used below as a member index to read the Length that
                        ' multiplies pz.
                        LineElementId = AxisLoads.get_ElementId(j)
3400:                   P = AxisLoads.GetLines(j, AxisLinesInvolved)
3430:                   If P > 1 Then
                            I1 = CheckElementStorey(ConvertToInt64(AxisLinesInvolved))
                        Else
                            AxisLine = AxisLines(AxisLinesInvolved(1))
                            I1 = CheckElementStoreyFromLine(AxisLine)
                        End If
3440:                   If I1 < AnzahlGeschosseErdbeben Then
                            ' Example: pz1 = pz2 = -4 on a member of Length 5 adds 20 to the sum;
                            ' pz1 = 0 with pz2 = -4 adds 10.
                            If LoadPolyAssoc.pz1 = LoadPolyAssoc.pz2 Then
3450:                           If rbLastfaelle.Checked = True Then
3460:                               Fall(I1) -= LoadPolyAssoc.pz1 * AxisMembers.Item(LineElementId).Length
3480:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadPolyAssoc.pz1 * AxisMembers.Item(LineElementId).Length)
                                        End If
                                    Next
                                End If
3510:
                            ElseIf LoadPolyAssoc.pz1 = 0 Then
                                If rbLastfaelle.Checked = True Then
3520:                               Fall(I1) -= LoadPolyAssoc.pz2 * AxisMembers.Item(LineElementId).Length / 2
3540:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadPolyAssoc.pz2 * AxisMembers.Item(LineElementId).Length / 2)
                                        End If
                                    Next
                                End If
3570:
                            ElseIf LoadPolyAssoc.pz2 = 0 Then
                                If rbLastfaelle.Checked = True Then
3590:                               Fall(I1) -= LoadPolyAssoc.pz1 * AxisMembers.Item(LineElementId).Length / 2
3600:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadPolyAssoc.pz1 * AxisMembers.Item(LineElementId).Length / 2)
                                        End If
                                    Next
                                End If
3630:
                            Else
                                If rbLastfaelle.Checked = True Then
3640:                               Fall(I1) -= (LoadPolyAssoc.pz1 + LoadPolyAssoc.pz2) * AxisMembers.Item(LineElementId).Length / 2
3660:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * ((LoadPolyAssoc.pz1 + LoadPolyAssoc.pz2) * AxisMembers.Item(LineElementId).Length / 2)
                                        End If
                                    Next
                                End If
3690:
                            End If
3700:
                        End If
3710:
                    ElseIf LoadType = ELoadType.ltNodalForce Then
3720:
                        ' I1 starts as "no storey"; the scan below sets it only when the node lies
                        ' above the base. The node's own z decides the storey, not any line.
                        Dim LoadNodalForce As RLoadNodalForce = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadNodalForce))
3730:                   LineElementId = LoadNodalForce.NodeId
3740:                   AxisNodes.GetNodeCoord(LineElementId, RPoint3D)
                        I1 = AnzahlGeschosseErdbeben

3760:                   i = AnzahlGeschosseErdbeben - 1
3770:                   Do While i >= 0
                            ' Auflager vernachlässigen
3780:                       If i = AnzahlGeschosseErdbeben - 1 Then
3790:                           If RPoint3D.z - tbEinspannH.Value > 0 And RPoint3D.z - tbEinspannH.Value <= GeschosseHöheZ(i) Then
3800:                               I1 = i
3810:
                                Else
3820:                               I1 = I1
3830:
                                End If
3840:
                            ElseIf i = 0 Then
                                ' With a single storey, the index-0 pass takes the first branch
                                ' instead, so a node above Z(0) matches no storey and stays
                                ' unbooked.
                                If RPoint3D.z - tbEinspannH.Value > GeschosseHöheZ(i + 1) Then
                                    I1 = i
                                Else
                                    I1 = I1
                                End If
3850:
                            ElseIf RPoint3D.z - tbEinspannH.Value > GeschosseHöheZ(i + 1) And RPoint3D.z - tbEinspannH.Value <= GeschosseHöheZ(i) Then
3860:                           I1 = i
3870:
                            Else
3880:                           I1 = I1
3890:
3900:
                            End If
3910:                       i = i - 1
3920:
                        Loop
3930:                   If I1 < AnzahlGeschosseErdbeben Then
                            ' The node's Fz goes entirely to the storey found for its height.
                            If rbLastfaelle.Checked = True Then
3940:                           Fall(I1) -= LoadNodalForce.Fz
3960:
                            Else
                                For i = 1 To UBound(CheckedLoadsfromCombinations)
                                    If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                        Komb(I1) -= LoadFactors(i) * LoadNodalForce.Fz
                                    End If
                                Next
                            End If
3990:
                        End If
4000:
                    ElseIf LoadType = ELoadType.ltRibConcentrated Then
4010:
                        ' Rib concentrated force: the storey comes from the line it sits on, and
                        ' Fgz is booked without scaling.
                        Dim LoadRibConcentrated As RLoadRibConcentrated = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadRibConcentrated))
4020:                   LineElementId = LoadRibConcentrated.LineId
4030:                   AxisLine = AxisLines(LineElementId)
4040:                   AxisLinesInvolved(1) = LineElementId
4050:                   I1 = CheckElementStoreyFromLine(AxisLine)
4060:                   If I1 < AnzahlGeschosseErdbeben Then
                            If rbLastfaelle.Checked = True Then
4070:                           Fall(I1) -= LoadRibConcentrated.Fgz
4090:
                            Else
                                For i = 1 To UBound(CheckedLoadsfromCombinations)
                                    If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                        Komb(I1) -= LoadFactors(i) * LoadRibConcentrated.Fgz
                                    End If
                                Next
                            End If
4120:
                        End If
4130:
                    ElseIf LoadType = ELoadType.ltRibDistributed Then
4140:
                        ' Rib distributed loads use the same end-value cases as beam distributed
                        ' loads, over Position2 - Position1 of their line.
                        Dim LoadRibDistributed As RLoadRibDistributed = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadRibDistributed))
4150:                   LineElementId = LoadRibDistributed.LineId
4160:                   AxisLine = AxisLines(LineElementId)
4170:                   AxisLinesInvolved(1) = LineElementId
4180:                   I1 = CheckElementStoreyFromLine(AxisLine)
4190:                   If I1 < AnzahlGeschosseErdbeben Then
                            If LoadRibDistributed.qz1 = LoadRibDistributed.qz2 Then
4200:                           If rbLastfaelle.Checked = True Then
4210:                               Fall(I1) -= LoadRibDistributed.qz1 * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1)
4230:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadRibDistributed.qz1 * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1))
                                        End If
                                    Next
                                End If
4260:
                            ElseIf LoadRibDistributed.qz1 = 0 Then
                                If rbLastfaelle.Checked = True Then
4270:                               Fall(I1) -= LoadRibDistributed.qz2 * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1) / 2
4290:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadRibDistributed.qz2 * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1) / 2)
                                        End If
                                    Next
                                End If
4320:
                            ElseIf LoadRibDistributed.qz2 = 0 Then
                                If rbLastfaelle.Checked = True Then
4330:                               Fall(I1) -= LoadRibDistributed.qz1 * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1) / 2
4350:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadRibDistributed.qz1 * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1) / 2)
                                        End If
                                    Next
                                End If
4380:
                            Else
                                If rbLastfaelle.Checked = True Then
4390:                               Fall(I1) -= (LoadRibDistributed.qz1 + LoadRibDistributed.qz2) * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1) / 2
4410:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * ((LoadRibDistributed.qz1 + LoadRibDistributed.qz2) * (LoadRibDistributed.Position2 - LoadRibDistributed.Position1) / 2)
                                        End If
                                    Next
                                End If
4440:
                            End If
4450:
                        End If
4460:
                    ElseIf LoadType = ELoadType.ltRibMemberConcentrated Then
                        '20.08.2020
4470:
                        ' Rib member concentrated loads use the same member-to-lines storey lookup
                        ' as beam member loads.
                        Dim LoadRibMemberConcentrated As RLoadRibMemberConcentrated = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadRibMemberConcentrated))
4480:                   LineElementId = LoadRibMemberConcentrated.MemberID
4490:                   AxisMember = AxisMembers(LineElementId)
4500:                   P = AxisMember.GetLines(AxisLinesInvolved)
                        If P > 1 Then
                            I1 = CheckElementStorey(ConvertToInt64(AxisLinesInvolved))
                        Else
                            AxisLine = AxisLines(AxisLinesInvolved(1))
                            I1 = CheckElementStoreyFromLine(AxisLine)
                        End If
4520:                   If I1 < AnzahlGeschosseErdbeben Then
                            If rbLastfaelle.Checked = True Then
4530:                           Fall(I1) -= LoadRibMemberConcentrated.Fgz
4550:
                            Else
                                For i = 1 To UBound(CheckedLoadsfromCombinations)
                                    If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                        Komb(I1) -= LoadFactors(i) * LoadRibMemberConcentrated.Fgz
                                    End If
                                Next
                            End If
4580:
                        End If
4590:
                    ElseIf LoadType = ELoadType.ltRibMemberDistributed Then
4600:
                        ' Rib member distributed loads take their storey from the member lines and
                        ' their amount from the qz end values over the position span.
                        Dim LoadRibMemberDistributed As RLoadRibMemberDistributed = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadRibMemberDistributed))
4610:                   LineElementId = LoadRibMemberDistributed.MemberID
4620:                   AxisMember = AxisMembers(LineElementId)
4630:                   P = AxisMember.GetLines(AxisLinesInvolved)
                        If P > 1 Then
4640:                       I1 = CheckElementStorey(ConvertToInt64(AxisLinesInvolved))
                        Else
                            AxisLine = AxisLines(AxisLinesInvolved(1))
                            I1 = CheckElementStoreyFromLine(AxisLine)
                        End If
4650:                   If I1 < AnzahlGeschosseErdbeben Then
                            If LoadRibMemberDistributed.qz1 = LoadRibMemberDistributed.qz2 Then
4660:                           If rbLastfaelle.Checked = True Then
4670:                               Fall(I1) -= LoadRibMemberDistributed.qz1 * (LoadRibMemberDistributed.Position2 - LoadRibMemberDistributed.Position1)
4690:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadRibMemberDistributed.qz1 * (LoadRibMemberDistributed.Position2 - LoadRibMemberDistributed.Position1))
                                        End If
                                    Next
                                End If
4720:
                            ElseIf LoadRibMemberDistributed.qz1 = 0 Then
                                If rbLastfaelle.Checked = True Then
4730:                               Fall(I1) -= LoadRibMemberDistributed.qz2 * (LoadRibMemberDistributed.Position2 - LoadRibMemberDistributed.Position1) / 2
4750:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadRibMemberDistributed.qz2 * (LoadRibMemberDistributed.Position2 - LoadRibMemberDistributed.Position1) / 2)
                                        End If
                                    Next
                                End If
4780:
                            ElseIf LoadRibMemberDistributed.qz2 = 0 Then
                                If rbLastfaelle.Checked = True Then
4790:                               Fall(I1) -= LoadRibMemberDistributed.qz1 * (LoadRibMemberDistributed.Position2 - LoadRibMemberDistributed.Position1) / 2
4810:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * (LoadRibMemberDistributed.qz1 * (LoadRibMemberDistributed.Position2 - LoadRibMemberDistributed.Position1) / 2)
                                        End If
                                    Next
                                End If
4840:
                            Else
                                If rbLastfaelle.Checked = True Then
4850:                               Fall(I1) -= (LoadRibMemberDistributed.qz1 + LoadRibMemberDistributed.qz2) * (LoadRibMemberDistributed.Position2 - LoadRibMemberDistributed.Position1) / 2
4870:
                                Else
                                    For i = 1 To UBound(CheckedLoadsfromCombinations)
                                        If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                            Komb(I1) -= LoadFactors(i) * ((LoadRibMemberDistributed.qz1 + LoadRibMemberDistributed.qz2) * (LoadRibMemberDistributed.Position2 - LoadRibMemberDistributed.Position1) / 2)
                                        End If
                                    Next
                                End If
4900:
                            End If
4910:
                        End If
4920:
                    ElseIf LoadType = ELoadType.ltSurfaceToBeam Then
4930:
                        ' Surface-to-beam loads get their outline from GetPoly. Unlike the polygon
                        ' area branch, the closing vertex is the first point of the first edge, so
                        ' the vertex list ends where it began.
                        Dim LoadSurfaceToBeamArea As RLoadSurfaceToBeam = ByteArrayToStruct(ConvertToBytes(Idloads), GetType(RLoadSurfaceToBeam))
4940:                   AxisLoads.GetPoly(j, AxisLines3d)
                        Dim LinesPoly3D As RLine3d()
4950:                   ReDim LinesPoly3D(AxisLines3d.Count)
                        Dim ProofPoints3D As RPoint3d()
4960:                   ReDim ProofPoints3D(AxisLines3d.Count * 2)
                        Dim XPolys3D() As Double
4970:                   ReDim XPolys3D(AxisLines3d.Count + 1)
                        Dim YPolys3D() As Double
4980:                   ReDim YPolys3D(AxisLines3d.Count + 1)
                        Dim zPolys3D() As Double
4990:                   ReDim zPolys3D(AxisLines3d.Count + 1)
                        'Nodal Coordinates @ Node of Poly3D
5000:                   i = 1
5010:                   n = 1
5020:                   Do While Not (i > AxisLines3d.Count)
5030:                       AxisLines3d.GetItem(i, LinesPoly3D(i))
5040:                       ProofPoints3D(n) = LinesPoly3D(i).P1
5050:                       ProofPoints3D(n + 1) = LinesPoly3D(i).P2
5060:                       XPolys3D(i) = ProofPoints3D(n).x
5070:                       YPolys3D(i) = ProofPoints3D(n).Y
5080:                       zPolys3D(i) = ProofPoints3D(n).z
5090:                       i = i + 1
5100:                       n = n + 2
5110:
                        Loop
5120:                   XPolys3D(i) = ProofPoints3D(1).x
5130:                   YPolys3D(i) = ProofPoints3D(1).Y
5140:                   zPolys3D(i) = ProofPoints3D(1).z
5150:
                        ' Example: a rectangle with corners (0,0), (4,0), (4,3), (0,3) gives lists
                        ' holding those four and then (0,0) again. GetLoadArea's result times Pz
                        ' is booked on the storey that the scan below selects.
                        Dim Areaelement = GetLoadArea(XPolys3D, YPolys3D, zPolys3D)
5160:
5180:                   n = 1
5190:                   Do While n <= UBound(ProofPoints3D)
5200:                       i = AnzahlGeschosseErdbeben - 1
5210:                       Do While i >= 0
5220:                           If i = AnzahlGeschosseErdbeben - 1 Then
5230:                               If ProofPoints3D(n).z - tbEinspannH.Value > 0 And ProofPoints3D(n).z - tbEinspannH.Value <= GeschosseHöheZ(i) Then
5240:                                   I1 = i
5250:
                                    Else
5260:                                   I1 = I1
5270:
                                    End If
5280:
                                ElseIf i = 0 Then
                                    If ProofPoints3D(n).z - tbEinspannH.Value > GeschosseHöheZ(i + 1) Then
                                        I1 = i
                                    Else
                                        I1 = I1
                                    End If
5290:
                                ElseIf ProofPoints3D(n).z - tbEinspannH.Value > GeschosseHöheZ(i + 1) And ProofPoints3D(n).z - tbEinspannH.Value <= GeschosseHöheZ(i) Then
5300:                               I1 = i
5310:
                                Else
5320:                               I1 = I1
5330:
5340:
                                End If
5350:                           i = i - 1
5360:
                            Loop
5370:                       n = n + 1
5380:
                        Loop
5390:                   If I1 < AnzahlGeschosseErdbeben Then
                            If rbLastfaelle.Checked = True Then
5400:                           Fall(I1) -= LoadSurfaceToBeamArea.Pz * Areaelement
5420:
                            Else
                                For i = 1 To UBound(CheckedLoadsfromCombinations)
                                    If CheckedLoadsfromCombinations(i) = AxisLoads.get_LoadCaseId(j) Then
                                        Komb(I1) -= LoadFactors(i) * LoadSurfaceToBeamArea.Pz * Areaelement
                                    End If
                                Next
                            End If
                        End If
5450:
                    End If
5460:
5470:
                End If

5480:           LoadsSTR &= vbNewLine & "Loadid = " & j & " |  ElementID = " & AxisLoads.get_ElementId(j) & " |  " & AxisLoads.get_LoadType(j) & " | LoadStorey =" & I1 & " | Load Fall = " & Fall(I1) & " | Load Komb = " & Komb(I1)
5490:
            End If

5500:       j = j + 1
            ' A second yield per pass keeps the form responsive while many loads are read.
            System.Windows.Forms.Application.DoEvents()
5510:
        Loop

        ' Every slot of Fall must be a number, including the spare slot at index
        ' AnzahlGeschosseErdbeben. A single NaN shows the resource message for the key plus
        ' ResourceEnding and leaves before CalculateFds, so no forces are computed from it.
        For Each FallValue As Double In Fall
            If Not IsNumeric(FallValue) Or Double.IsNaN(FallValue) Then
                MsgBox(My.Resources.ResourceManager.GetString("strLoadsNotCalculated" & ResourceEnding))
                Exit Sub
            End If
        Next
        ' Komb is checked the same way in both modes, although a run books loads into only one of
        ' the two arrays.
        For Each KombValue As Double In Komb
            If Not IsNumeric(KombValue) Or Double.IsNaN(KombValue) Then
                MsgBox(My.Resources.ResourceManager.GetString("strLoadsNotCalculated" & ResourceEnding))
                Exit Sub
            End If
        Next
5530:   CalculateFds()

        'function to write all information in the report
        If rbKeinBericht.Checked = False Then Bericht()

        '------------------------------------------------------------

5540:   Exit Sub

' Reached from any failing statement once On Error GoTo is active, including errors raised inside
' the called helpers.
Err_:
        ' Err.Erl gives the last numeric label passed before the failure, so an error on an
        ' unlabelled statement reports the nearest labelled line above it.
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & MethodInfo.GetCurrentMethod.Name)
        ' The form closes after any error, so the calculation has to be started again from the
        ' beginning.
        Me.Close()
    End Sub

#End Region ' Functions and Subroutines
End Class
