' Turns the 3D structure connected to each exported domain into 2D substitutes inside the open
' AxisVM model. Columns and walls listed as supports become spring-backed nodal and line supports,
' and columns and walls listed as loads become concentrated and line loads on the domain. Load
' cases are first mapped from their existing UIDs either to themselves or to new "3D2_" copies,
' and every load created afterwards finds its case through that map. All changes run between
' BeginUpdate and EndUpdate, and any runtime error jumps to one handler that reports it and closes
' the application. SplitLinesPosNeg prepares wall loads by cutting each one where its intensity
' crosses zero and flattening each piece to its mean.
Imports AxisVM

Partial Public Class frm3Dto2D
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the domains whose indexes are listed in aGroupedDomain.DomainsExpIds are processed, and
    ''' each index points into aDomainsToExport.
    ''' </summary>
    Private Sub ModifySavedCopyOfModel(ByVal aDomainsToExport As List(Of MyDomain), ByVal aGroupedDomain As myGroupedDomains)
        ' Every runtime error goes to Fehler, including the Exception thrown below for a missing
        ' member. The numeric labels in the body let Err.Erl report roughly where the failure
        ' happened.
        On Error GoTo Fehler


        ' Batches all model changes until the EndUpdate call after the domain loop.
        AxModel.BeginUpdate()

        ' Maps each original load case UID to the UID that the loads written below must use.
        Dim lCaseExpPair As New Dictionary(Of Integer, Integer)
        lCaseExpPair.Clear()

        'Modify Existing Loadcases if wanted
        'Erforderlich um Konflikt zu vermeiden bei Temperatur - loadgroups/Eigengewicht loadgroups
        Dim ExistingLoadCases As New List(Of Integer)
        Dim LCNew As Integer = 1
        Dim lCaseUID As Integer
        ' The UIDs are collected before any case is added, so copies created in the next loop are
        ' not copied again. AxLoadCases indexes run from 1 to Count.
        For LCNew = 1 To AxLoadCases.Count
            ExistingLoadCases.Add(AxLoadCases.get_UID(LCNew))
        Next

        Dim lCaseIndex As Integer
        Dim lNewLCIndex As Integer
        For Each lCaseUID In ExistingLoadCases
            ' When new load cases are not wanted, each UID maps to itself, so the dictionary
            ' lookups further down still succeed.
            If cbNewLoadCases.Checked = True Then
                Dim lGroup As Integer

                ' The index is looked up again from the UID on each pass.
                lCaseIndex = AxLoadCases.get_IndexOfUID(lCaseUID)

                If AxLoadCases.get_GroupID(lCaseIndex) > 0 Then
                    lGroup = AxLoadCases.get_GroupID(lCaseIndex)
                    ' Cases in any other group type get a standalone standard copy that does not
                    ' belong to any group.
                    If AxLoadGroups(lGroup).LoadGroupType <> ELoadGroupType.lgtPermanent _
                    And AxLoadGroups(lGroup).LoadGroupType <> ELoadGroupType.lgtPrestress _
                    And AxLoadGroups(lGroup).LoadGroupType <> ELoadGroupType.lgtFatigue Then
                        lNewLCIndex = AxLoadCases.Add("3D2_" & AxLoadCases.get_Name(lCaseIndex), ELoadCaseType.lctStandard)
                    Else
                        ' Permanent, prestress and fatigue cases keep their group in the copy. A
                        ' dynamic case is copied as a standard case, and any other type is kept.
                        If AxLoadCases.get_LoadCaseType(lCaseIndex) <> ELoadCaseType.lctDynamic Then
                            lNewLCIndex = AxLoadCases.AddWithGroup("3D2_" & AxLoadCases.get_Name(lCaseIndex),
                                        AxLoadCases.get_LoadCaseType(lCaseIndex), AxLoadCases.get_GroupID(lCaseIndex))
                        Else
                            lNewLCIndex = AxLoadCases.AddWithGroup("3D2_" & AxLoadCases.get_Name(lCaseIndex),
                                        ELoadCaseType.lctStandard, AxLoadCases.get_GroupID(lCaseIndex))
                        End If
                    End If
                Else
                    ' Cases without a group (GroupID 0 or less) become standard cases without a
                    ' group.
                    lNewLCIndex = AxLoadCases.Add("3D2_" & AxLoadCases.get_Name(lCaseIndex), ELoadCaseType.lctStandard)
                End If
                ' The UID is stored rather than the index, and each use converts it back with
                ' get_IndexOfUID.
                lCaseExpPair.Add(lCaseUID, AxLoadCases.get_UID(lNewLCIndex))
            Else
                lCaseExpPair.Add(lCaseUID, lCaseUID)
            End If
        Next

        ' One nodal spring parameter set, named "baseStiffnesses", is shared by all six DOFs of
        ' every column support created below. It uses K and KVib of 10 and Kelvin damping with C
        ' of 1.
        Dim lSpringParams As New RSpringParam_V161
        lSpringParams.SpringType = ESpringParType.sptNodal
        lSpringParams.DOFType = ESpringParDOFType.spdoftAll
        lSpringParams.K = 10
        lSpringParams.KVib = 10
        lSpringParams.DampingType = ESpringParDampingType.spdtKelvin
        lSpringParams.C = 1.0#
        Dim lSpringUID As Integer = AxModel.SpringParams.Add_V161("baseStiffnesses", lSpringParams)

        Dim lExpIdx As Integer
        For lExpIdx = 0 To aGroupedDomain.DomainsExpIds.Count - 1
            Dim lIndexD As Integer = aGroupedDomain.DomainsExpIds(lExpIdx)

            Dim lDom As MyDomain = aDomainsToExport(lIndexD)
            If lDom.ColumnsAsSupport.Count > 0 Then
                Dim lCol As Integer
                For lCol = 0 To lDom.ColumnsAsSupport.Count - 1
                    UpdateProgessBarAndLabel(My.Resources.Resources.ResourceManager.GetString("str_Creating_nodal_support" & ResourceEnding) & " " & lCol)
                    Dim lColumn As myConnectedColumnBelow = lDom.ColumnsAsSupport(lCol)
                    AxApp.Visible = ELongBoolean.lbTrue
                    Dim lNodalSupport As RNodalSupportSpringParams
                    lNodalSupport.SpringParamIndexes = New RSpringParamIndexes
                    lNodalSupport.SpringParamIndexes.x = lSpringUID
                    lNodalSupport.SpringParamIndexes.y = lSpringUID
                    lNodalSupport.SpringParamIndexes.z = lSpringUID
                    lNodalSupport.SpringParamIndexes.xx = lSpringUID
                    lNodalSupport.SpringParamIndexes.yy = lSpringUID
                    lNodalSupport.SpringParamIndexes.zz = lSpringUID
                    ' The first reference sets the local x direction in the horizontal plane from
                    ' the column rotation, taken in radians. For example, rotation 0 gives
                    ' (0,1,0), and rotation π/2 gives (1,0,0).
                    Dim lRefDXD2 As New RReference
                    lRefDXD2.ReferenceType = EReferenceType.rtVector
                    Dim lRDXD2 As New RRefData
                    lRDXD2.Vector = New RRefVector
                    lRDXD2.Vector.P1.x = 0.0#
                    lRDXD2.Vector.P1.y = 0.0#
                    lRDXD2.Vector.P1.z = 0.0#
                    lRDXD2.Vector.P2.x = Math.Sin(lColumn.Rotation)
                    lRDXD2.Vector.P2.y = Math.Cos(lColumn.Rotation)
                    lRDXD2.Vector.P2.z = 0.0#
                    lRefDXD2.ReferenceData = lRDXD2

                    ' The second reference is the global vertical (0,0,1), which fixes the local
                    ' frame together with the first vector.
                    Dim lRefDYD2 As New RReference
                    lRefDYD2.ReferenceType = EReferenceType.rtVector
                    Dim lRDYD2 As New RRefData
                    lRDYD2.Vector = New RRefVector
                    lRDYD2.Vector.P1 = New RPoint3d
                    lRDYD2.Vector.P2 = New RPoint3d

                    lRDYD2.Vector.P1 = New RPoint3d
                    lRDYD2.Vector.P2 = New RPoint3d

                    lRDYD2.Vector.P1.x = 0.0#
                    lRDYD2.Vector.P1.y = 0.0#
                    lRDYD2.Vector.P1.z = 0.0#

                    lRDYD2.Vector.P2.x = 0.0#
                    lRDYD2.Vector.P2.y = 0.0#
                    lRDYD2.Vector.P2.z = 1.0#
                    lRefDYD2.ReferenceData = lRDYD2

                    ' Both references must exist in the model before their UIDs can be passed to
                    ' AddNodalLocal_V153.
                    Dim Ref1UID As Integer = AxModel.References.Add(lRefDXD2)
                    Dim Ref2UID As Integer = AxModel.References.Add(lRefDYD2)

                    ' The support is placed on the node found from the column's node UID.
                    Dim IDexp As Integer = AxNodes.get_IndexOfUID(lColumn.NodeUID)
                    Dim lNodalSupportUID As Integer = AxNodalSupports.AddNodalLocal_V153(lNodalSupport, IDexp, Ref1UID, Ref2UID)

                    Dim lNodalStiff As RNodalSupportStiffParams
                    ' Only a support that was created successfully gets stiffness calculation
                    ' data. The Bottom record carries the column's cross-section, height and
                    ' material. Each end release is set to true only when the matching release is
                    ' rHinged.
                    If lNodalSupportUID > 0 Then
                        'given crossection of one spring
                        lNodalStiff.Bottom.CrossSectionID = lColumn.CSID
                        If lColumn.ReleaseYBelow = ERelease.rHinged Then
                            lNodalStiff.Bottom.EndReleaseYBottom = ELongBoolean.lbTrue
                        Else
                            lNodalStiff.Bottom.EndReleaseYBottom = ELongBoolean.lbFalse
                        End If
                        If lColumn.ReleaseYAbove = ERelease.rHinged Then
                            lNodalStiff.Bottom.EndReleaseYTop = ELongBoolean.lbTrue
                        Else
                            lNodalStiff.Bottom.EndReleaseYTop = ELongBoolean.lbFalse
                        End If
                        If lColumn.ReleaseXBelow = ERelease.rHinged Then
                            lNodalStiff.Bottom.CalcParams.EndReleaseXBottom = ELongBoolean.lbTrue
                        Else
                            lNodalStiff.Bottom.CalcParams.EndReleaseXBottom = ELongBoolean.lbFalse
                        End If
                        If lColumn.ReleaseXAbove = ERelease.rHinged Then
                            lNodalStiff.Bottom.CalcParams.EndReleaseXTop = ELongBoolean.lbTrue
                        Else
                            lNodalStiff.Bottom.CalcParams.EndReleaseXTop = ELongBoolean.lbFalse
                        End If

                        lNodalStiff.Bottom.CalcParams.Height = lColumn.Height
                        lNodalStiff.Bottom.CalcParams.MaterialId = lColumn.MaterialID

                        'set stiffness bottom
                        Dim iRes As Integer = AxNodalSupports(lNodalSupportUID).SetStiffnessCalcParams(lNodalStiff)
                    End If


                Next
            End If

10:
            'if columns act as loads create point loads
            If lDom.ColumnsAsLoad.Count > 0 Then
                'create concentrated Load
101:
                Dim lCol As Integer
                For lCol = 0 To lDom.ColumnsAsLoad.Count - 1
102:
                    UpdateProgessBarAndLabel(My.Resources.Resources.ResourceManager.GetString("str_Creating_concentrated_load" & ResourceEnding) & " " & lCol)
103:
104:
                    'get attached Column
                    Dim lColumn As myConnectedColumnAbove = lDom.ColumnsAsLoad(lCol)
                    'set point loads
105:
                    Dim lLoadC As Integer
                    ' Each load on a column becomes its own concentrated force at the column node,
                    ' written as Fz only.
                    For lLoadC = 0 To lColumn.Loads.Count - 1
                        'Anm: Point Loads haben immer nur eine Richtung (Fz.. oder Fy oder Fx) Momente immer als Linienloads
106:
                        Dim lLoad As myLoads = lColumn.Loads(lLoadC)
107:
                        Dim loadD As RLoadDomainConcentrated
                        ' The domain and the load case are stored as indexes, resolved from their
                        ' UIDs at the moment the load is added.
                        loadD.DomainId = AxDomains.get_IndexOfUID(lDom.DomainUID)
108:
                        loadD.Fz = lLoad.SLoadIntensity
109:
                        ' The load's case UID must be one of the UIDs collected at the start.
                        ' Otherwise the dictionary lookup raises an error and the Fehler handler
                        ' runs.
                        loadD.LoadCaseId = AxLoadCases.get_IndexOfUID(lCaseExpPair(lLoad.LoadCaseUID))
110:
                        loadD.x = lColumn.NodeCoord.x
111:
                        loadD.y = lColumn.NodeCoord.y
112:
                        loadD.z = lColumn.NodeCoord.z
113:
                        ' The node coordinates and Fz are given in the global system.
                        loadD.SystemGLR = ESystem.sysGlobal
                        AxLoads.AddDomainConcentrated(loadD)
                    Next

                Next
            End If
16:
            'if Walls As support should be modeld create  line supports at members And all lines Of members
            If lDom.WallsAsSupport.Count > 0 Then


17:
                Dim lWa As Integer
                For lWa = 0 To lDom.WallsAsSupport.Count - 1
                    UpdateProgessBarAndLabel(My.Resources.Resources.ResourceManager.GetString("str_Creating_line_support" & ResourceEnding) & " " & lWa)
18:
                    ' Step 1 Find Member
                    ' Step 2 Find all Lines of this member
                    ' Step 3 Find Domain of Extended Model
                    ' Step 4 Create lineSupport for each selected Line
19:
20:
21:
                    ' These stiffnesses of 10 in all six components are the values passed to
                    ' AddEdgeRelative for each wall support line.
                    Dim lStiff As RStiffnesses
                    lStiff.x = 10.0#
                    lStiff.y = 10.0#
                    lStiff.z = 10.0#
                    lStiff.xx = 10.0#
                    lStiff.yy = 10.0#
                    lStiff.zz = 10.0#

                    Dim lIndex, lIndexEx As Integer
                    Dim lAxLineSup As AxisVMLineSupport
                    Dim lM As AxisVMMember = Nothing
                    lIndexEx = AxMembers.get_IndexOfUID(lDom.WallsAsSupport(lWa).MemberUID)

                    'check that the member exists
                    If Not AllAxMembers.TryGetValue(lDom.WallsAsSupport(lWa).MemberUID, lM) _
                        Or IsNothing(lM) Then
                        Throw New Exception($"Member with uindex = {lDom.WallsAsSupport(lWa).MemberUID}, not found !")
                    End If
                    Dim LinesOfMember As List(Of Integer) = Nothing
                    ' The member's line UIDs come from LineUIDsOfMembers, keyed by the member UID.
                    Dim bollines As Boolean = LineUIDsOfMembers.TryGetValue(lDom.WallsAsSupport(lWa).MemberUID, LinesOfMember)
                    Dim DomainIndexEx As Integer = AxDomains.get_IndexOfUID(lDom.DomainUID)

24:
                    'Loop through all Lines In member
                    Dim iLiUid As Integer
                    ' Each line of the member gets its own edge support on the domain, with the
                    ' line and domain given as indexes.
                    For Each iLiUid In LinesOfMember
                        'generate line support at line coord in extended model
                        lIndex = AxLineSupports.AddEdgeRelative(lStiff, Nothing, Nothing, AxLines.get_IndexOfUID(iLiUid), 0, 0, AxDomains.get_IndexOfUID(lDom.DomainUID), 0)
                        ' Stiffness calculation data is written only for supports that were
                        ' created, that is, when the index is greater than 0.
                        If lIndex > 0 Then

                            lAxLineSup = AxLineSupports.Item(lIndex)
25:
26:
                            Dim lStiffParams As RLineSupportStiffParams
                            lStiffParams.Bottom.WallThickness = lDom.WallsAsSupport(lWa).Width
27:
                            lStiffParams.Bottom.CalcParams.Height = lDom.WallsAsSupport(lWa).Height
28:
                            lStiffParams.Bottom.CalcParams.MaterialId = lDom.WallsAsSupport(lWa).MaterialID
                            ' An end with Rxx of 100 or less is released. For example, 50 is
                            ' released and 150 is fixed. The same test is applied to the top
                            ' hinge.
                            If lDom.WallsAsSupport(lWa).BottomHinge.Rxx <= 100.0# Then
29:
                                lStiffParams.Bottom.CalcParams.EndReleaseXBottom = ELongBoolean.lbTrue
                            Else
                                lStiffParams.Bottom.CalcParams.EndReleaseXBottom = ELongBoolean.lbFalse
                            End If
                            If lDom.WallsAsSupport(lWa).TopHinge.Rxx <= 100.0# Then
300:
                                lStiffParams.Bottom.CalcParams.EndReleaseXTop = ELongBoolean.lbTrue
                            Else
                                lStiffParams.Bottom.CalcParams.EndReleaseXTop = ELongBoolean.lbFalse
                            End If
31:
                            Dim ires = lAxLineSup.SetStiffnessCalcParams(lStiffParams)
                        End If
                    Next
32:
                Next
33:
            End If
34:


            If lDom.WallsAsLoad.Count > 0 Then

                Dim CheckSummaryText As String = ""
                Dim lWa As Integer
                'Loop through attached Walls
35:
                For lWa = 0 To lDom.WallsAsLoad.Count - 1
36:
                    Dim lWall As myConnectedWallAbove = lDom.WallsAsLoad(lWa)
                    ' In averaged mode with PosNeg, loads are first split at sign changes. If
                    ' TotalLenght is also checked, the split pieces are then grouped, so both
                    ' steps run in that order.
                    If rbDurchschnitt.Checked And rbPosNeg.Checked Then
                        lWall.Loads = SplitLinesPosNeg(lWall.Loads)
                    End If
                    If rbDurchschnitt.Checked And rbTotalLenght.Checked And rbPosNeg.Checked Then
                        lWall.Loads = GroupLinesinTotalLenghtPosNeg(lWall.Loads)
                    End If
                    Dim lLoadw As Integer
                    'Loop through attached lines
                    For lLoadw = 0 To lWall.Loads.Count - 1
                        UpdateProgessBarAndLabel(My.Resources.Resources.ResourceManager.GetString("str_Creating_line_load" & ResourceEnding) & " " & lLoadw &
                        " " & My.Resources.Resources.ResourceManager.GetString("str_for_load_case" & ResourceEnding) & " " & lWa)
                        Dim lLoad As myLoads = lWall.Loads(lLoadw)
37:
38:
                        'Anm: Line Loads haben immer nur eine Richtung (pz1 ro px1..) oder (pz2 or px2..) und sind immer parallel zu der Z System

                        'create  line As the Line carry the wall load 
                        Dim lLine As AxisVMLines3d
                        Dim lLinePoints As New RLine3d
39:
                        ' Each load gets a new straight line from SNode to ENode, and the line
                        ' load is applied along that line.
                        lLine = AxObjectCreator.NewLines3d()
40:
                        lLinePoints.LineType = ELine3dType.ltStraightLine3d
41:
                        lLinePoints.P1 = lLoad.SNode
42:
                        lLinePoints.P2 = lLoad.ENode
43:
                        Dim lLineUID As Integer = lLine.Add(lLinePoints)
44:
                        ' If the line cannot be added, its UID is shown and this load is skipped
                        ' through the nextStep label.
                        If lLineUID <= 0 Then
                            MsgBox(My.Resources.Resources.ResourceManager.GetString("str_Error_Adding_Line" & ResourceEnding) & " " & lLineUID)
                            GoTo nextStep
                        End If

45:
46:
                        'apply line load
                        Dim lLoadPar As RLoadDomainPolyLine
                        lLoadPar.DistributionType = EDistributionType.dtGlobal
47:
                        lLoadPar.LoadCaseId = AxLoadCases.get_IndexOfUID(lCaseExpPair(lLoad.LoadCaseUID))

50:
51:
                        ' The 3D length of the segment is used both for the tolerance check and
                        ' for total-length scaling.
                        Dim dLength As Double = Math.Sqrt((lLinePoints.P2.z - lLinePoints.P1.z) ^ 2 +
                                                      (lLinePoints.P2.x - lLinePoints.P1.x) ^ 2 +
                                                      (lLinePoints.P2.y - lLinePoints.P1.y) ^ 2)

                        'add Constant Load
                        If dLength > DTol Then
52:
                            lLoadPar.px1 = 0.0#
                            lLoadPar.px2 = 0.0#
                            lLoadPar.py1 = 0.0#
                            lLoadPar.py2 = 0.0#
                            lLoadPar.pm1 = 0.0#
                            lLoadPar.pm2 = 0.0#


                            ' In averaged total-length mode, the intensities are treated as totals
                            ' and divided by the length. For example, 20 over 4 gives 5 at each
                            ' end.
                            If rbDurchschnitt.Checked And rbTotalLenght.Checked And rbTotal.Checked Then
53:
                                lLoadPar.pz1 = lLoad.SLoadIntensity / dLength
54:
                                lLoadPar.pz2 = lLoad.ELoadIntensity / dLength
                            Else
                                ' Detailed mode keeps the linear start-to-end variation. Every
                                ' other mode uses the constant mean, so 2 and 6 give 4 at both
                                ' ends.
                                If rbDetailed.Checked Then
                                    lLoadPar.pz1 = lLoad.SLoadIntensity
                                    lLoadPar.pz2 = lLoad.ELoadIntensity
                                Else
                                    lLoadPar.pz1 = (lLoad.SLoadIntensity + lLoad.ELoadIntensity) / 2.0#
                                    lLoadPar.pz2 = (lLoad.SLoadIntensity + lLoad.ELoadIntensity) / 2.0#
                                End If
                            End If
                            ' The load acts along the global +Z direction (Nz of 1).
                            lLoadPar.Nx = 0.0#
                            lLoadPar.Ny = 0.0#
                            lLoadPar.Nz = 1.0#

                            Dim ilAdd As Integer = AxLoads.AddDomainPolyLine(lLine, lLoadPar)

                            ' A negative return code is added to the summary instead of stopping
                            ' the run.
                            If ilAdd < 0 Then
                                CheckSummaryText = CheckSummaryText & vbCrLf & "Error " & ilAdd & " when adding Load " & lLoadw &
                                                   " for load case " & lLoadPar.LoadCaseId & " with LoadIntensity " & lLoadPar.pz1 &
                                                   " and LineLenght = " & FormatNumber(dLength, 3)

                            End If
                        End If

' This is the jump target for a failed line, and it ends the current load iteration.
nextStep:
56:
                    Next
57:
                Next
                ' The summary is collected separately for each domain and shown once, after all of
                ' that domain's walls.
                If CheckSummaryText <> "" Then
                    MsgBox(CheckSummaryText)
                End If
58:
            End If

        Next

        ' Only the success path reaches EndUpdate and exits before the handler.
        AxModel.EndUpdate()

        Exit Sub

' BolCancelClicked separates a user cancel from a real error. For a real error, Err.Erl gives the
' last numeric label passed, such as 57. In both cases the application then closes.
Fehler:
        If BolCancelClicked Then
            MsgBox(My.Resources.Resources.ResourceManager.GetString("str_Der_Prozedur_wurde_abgebrochen" & ResourceEnding))
        Else
            MsgBox(Err.Erl & vbCrLf & Err.Description & vbCrLf & Err.Source & vbCrLf)
        End If
        CloseApp()
    End Sub

    ''' <summary>
    ''' Returns the loads cut wherever the intensity changes sign, with each piece flattened to a
    ''' constant mean. The output keeps the input order and holds one entry per same-sign load and
    ''' two entries per sign-changing load.
    ''' </summary>
    Public Function SplitLinesPosNeg(ByVal LLines As List(Of myLoads)) As List(Of myLoads)
        Dim LNewLines As New List(Of myLoads)
        Dim lLine As Integer = 0
        ' lLine never changes from 0, so each pass takes the first entry and removes it. The
        ' caller's list is therefore empty when the function returns.
        While LLines.Count > 0
            Dim dLen As Double = 0.0#
            Dim dCalcInt As Double
            Dim lLNew As New myLoads


            ' A zero at either end counts as the same sign, so 0 and -3 are not split.
            If (LLines(lLine).SLoadIntensity >= 0.0# And LLines(lLine).ELoadIntensity >= 0.0#) Or
                    (LLines(lLine).SLoadIntensity <= 0.0# And LLines(lLine).ELoadIntensity <= 0.0#) Then
                'Beide Eck Punkte sind gleichzeitig positve oder negative vom nullpunkt entfernt

                lLNew.ELoadIntensity = LLines(lLine).ELoadIntensity
                lLNew.LoadCaseUID = LLines(lLine).LoadCaseUID
                lLNew.LoadGroupID = LLines(lLine).LoadGroupID
                lLNew.SLoadIntensity = LLines(lLine).SLoadIntensity
                lLNew.ENode = LLines(lLine).ENode
                lLNew.SNode = LLines(lLine).SNode


                dLen = Math.Sqrt((lLNew.ENode.z - lLNew.SNode.z) ^ 2 + (lLNew.ENode.x - lLNew.SNode.x) ^ 2 + (lLNew.ENode.y - lLNew.SNode.y) ^ 2)
                'Calculate Mean Load intensity 
                dCalcInt = ((LLines(lLine).SLoadIntensity + LLines(lLine).ELoadIntensity) / 2) * dLen

                lLNew.SLoadIntensity = dCalcInt / dLen
                lLNew.ELoadIntensity = dCalcInt / dLen
                LNewLines.Add(lLNew)
                LLines.RemoveAt(lLine)

            Else
                'Wenn Endpunkt die 0 überschreitet
                Dim dxNull As Double = LLines(lLine).ENode.x
                ' The zero crossing is found by linear interpolation. For S at x 0 with -2 and E
                ' at x 4 with 6, dxNull = 0 - (4/8)·(-2) = 1. If the x change is within DTol, the
                ' end x is kept.
                If Math.Abs(LLines(lLine).ENode.x - LLines(lLine).SNode.x) > DTol Then
                    dxNull = LLines(lLine).SNode.x -
                     ((LLines(lLine).ENode.x - LLines(lLine).SNode.x) /
                     (LLines(lLine).ELoadIntensity - LLines(lLine).SLoadIntensity) * LLines(lLine).SLoadIntensity)
                End If
                Dim dyNull As Double = LLines(lLine).ENode.y
                If Math.Abs(LLines(lLine).ENode.y - LLines(lLine).SNode.y) > DTol Then
                    dyNull = LLines(lLine).SNode.y -
                             ((LLines(lLine).ENode.y - LLines(lLine).SNode.y) /
                             (LLines(lLine).ELoadIntensity - LLines(lLine).SLoadIntensity) * LLines(lLine).SLoadIntensity)
                End If
                'calculate new points And set values at endnode

                lLNew.LoadCaseUID = LLines(lLine).LoadCaseUID
                lLNew.LoadGroupID = LLines(lLine).LoadGroupID
                ' The first piece runs from the start node to the crossing. The crossing takes x
                ' and y from the interpolation and z from the end node.
                lLNew.SNode = LLines(lLine).SNode
                lLNew.ENode = LLines(lLine).ENode
                lLNew.ENode.x = dxNull
                lLNew.ENode.y = dyNull
                'set values at endnode

                dLen = Math.Sqrt((lLNew.ENode.z - lLNew.SNode.z) ^ 2 + (lLNew.ENode.x - lLNew.SNode.x) ^ 2 + (lLNew.ENode.y - lLNew.SNode.y) ^ 2)
                ' The intensity falls linearly from the start value to zero, so the mean is half
                ' the start value. In the example, -2 gives -1.
                dCalcInt = ((LLines(lLine).SLoadIntensity + 0.0#) / 2) * dLen

                lLNew.SLoadIntensity = dCalcInt / dLen
                lLNew.ELoadIntensity = dCalcInt / dLen
                LNewLines.Add(lLNew)

                ' The second piece runs from the crossing to the end node, with half the end
                ' intensity as its mean. In the example, 6 gives 3.
                lLNew = New myLoads
                lLNew.ELoadIntensity = LLines(lLine).ELoadIntensity
                lLNew.LoadCaseUID = LLines(lLine).LoadCaseUID
                lLNew.LoadGroupID = LLines(lLine).LoadGroupID

                lLNew.SLoadIntensity = LLines(lLine).SLoadIntensity
                lLNew.SNode = LLines(lLine).SNode
                'calculate new points And set values at startnode
                lLNew.SNode.x = dxNull
                lLNew.SNode.y = dyNull
                lLNew.ENode = LLines(lLine).ENode
                dLen = Math.Sqrt((lLNew.ENode.z - lLNew.SNode.z) ^ 2 + (lLNew.ENode.x - lLNew.SNode.x) ^ 2 + (lLNew.ENode.y - lLNew.SNode.y) ^ 2)
                dCalcInt = ((0.0# + LLines(lLine).ELoadIntensity) / 2) * dLen
                lLNew.SLoadIntensity = dCalcInt / dLen
                lLNew.ELoadIntensity = dCalcInt / dLen
                LNewLines.Add(lLNew)
                ' The source entry is removed only after both pieces have read from it.
                LLines.RemoveAt(lLine)
            End If
        End While
        ' Assigning to the function name sets the returned list.
        SplitLinesPosNeg = LNewLines
    End Function
End Class
