' Gathers the geometry of a design domain from the AxisVM model, finds column positions inside it,
' and fills the load component selector. CheckforColumnsandCorners rebuilds the domain's
' FixedCoords list from its outer contour and holes, and its ColumnsCoord list from nodal supports
' and column member ends. CheckforColumns runs the same contour and position tests but only sets
' HasColumns. Both read the shared AxisVMVariables collections and call Application.DoEvents so
' the form stays responsive, and both stop through DoInErrorHandler when BolAbbrechen becomes
' True. LoadComponent refills cbComponent according to the checked radio button, using
' EcombTypetoString to turn combination types into localized labels.
Imports System.Math
Imports System.Text
Imports AxisVM
Imports System.Runtime.InteropServices
Imports System
Imports System.Windows.Forms

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the fixed coordinates and the column list of DomainstoDesign(i), so i must be a
    ''' valid index into that list. Every AxisVM domain grouped under it is processed in turn, and
    ''' all of them append to the same two lists.
    ''' </summary>
    Public Sub CheckforColumnsandCorners(ByVal i As Integer)

        ' gbColumns is disabled while the scan runs, and DoEvents lets the form repaint. This
        ' method does not re-enable the group box itself.
        gbColumns.Enabled = False
        Application.DoEvents()
        Dim coord As Integer
        Dim alllines() As Integer
        Dim pline() As Integer
        Dim sline As Array

        With AxisVMVariables.DomainstoDesign(i)
            ' New lists are created on each call, so running the check again replaces earlier
            ' results instead of appending to them.
            .FixedCoords = New List(Of AxisVM.RPoint3d)
            .ColumnsCoord = New List(Of AxisVMVariables.ColInfo)
        End With

        '
        '* Check if any Columns or Corners are available
        '
        Dim linesa As Array
        ' Domains are indexed from 0 here, unlike the 1-based AxisVM collections further down. The
        ' cancel flag is checked once per domain and again inside the support and member loops.
        For ial = 0 To AxisVMVariables.DomainstoDesign(i).DomainsfromAxisVM.Count - 1
            Application.DoEvents()
            If BolAbbrechen = True Then GoTo EndSub

            With AxisVMVariables.DomainstoDesign(i).DomainsfromAxisVM(ial)
                linesa = .ContourLines
                For l = LBound(linesa) To UBound(linesa)
                    ' Each contour line is mapped to its member ID. isInArray skips IDs already
                    ' collected, so each member ID appears only once in the list passed to
                    ' SortPolygonLines.
                    coord = AxisVMVariables.AxLines(linesa(l)).MemberID
                    If coord > 0 Then
                        ' alllines starts as Nothing, so the first ID creates a one-element array.
                        ' Each later ID grows the array by one with ReDim Preserve.
                        If alllines Is Nothing Then
                            ReDim Preserve alllines(0)
                            alllines(0) = coord
                        Else
                            If isInArray(coord, alllines) = False Then
                                ReDim Preserve alllines(UBound(alllines) + 1)
                                alllines(UBound(alllines)) = coord
                            End If
                        End If
                    Else
                        ' An ID of zero or below ends the whole method after the message box. The
                        ' lists keep whatever was added so far, and DoInErrorHandler is not
                        ' called.
                        msg = "error reading member"
                        MsbTitle = "No Member found"
                        MsbStyle = MsgBoxStyle.Information + MsgBoxStyle.SystemModal
                        answer = MsgBox(msg, MsbStyle, MsbTitle)
                        Exit Sub
                    End If
                Next

                ' SortPolygonLines turns the member IDs into an ordered array of points. Later
                ' code reads the x, y and z fields of these points and passes the array to
                ' isInside as the outer polygon.
                sline = SortPolygonLines(alllines)
                ' Erase resets alllines to Nothing, so the next domain starts a new member list
                ' through the Is Nothing branch above.
                Erase alllines
                '
                ' Add Outer Polygon to Coordinates
                '

                For ipnt = LBound(sline) To UBound(sline)
                    With AxisVMVariables.DomainstoDesign(i).FixedCoords
                        Dim a As New AxisVM.RPoint3d
                        ' Each coordinate is rounded to three decimals, so 4.12349 is stored as
                        ' 4.123. Values that differ only beyond the third decimal therefore become
                        ' identical.
                        a.x = Math.Round(sline(ipnt).x, 3)
                        a.y = Math.Round(sline(ipnt).y, 3)
                        a.z = Math.Round(sline(ipnt).z, 3)
                        .Add(a)
                    End With
                Next


                '
                ' Add Holes to Coordinates 
                '
                If .HoleCount > 0 Then
                    ' Holes are numbered from 1. Each hole's lines go through the same unique-ID
                    ' and sort steps as the outer contour. Their points are appended after the
                    ' outer polygon, so FixedCoords holds the outer ring followed by each hole
                    ' ring in order.
                    For ii = 1 To .HoleCount
                        Dim holelines As Array = .get_HoleLines(ii)
                        For hln = LBound(holelines) To UBound(holelines)
                            coord = AxisVMVariables.AxLines(holelines(hln)).MemberID
                            If coord > 0 Then
                                If pline Is Nothing Then
                                    ReDim Preserve pline(0)
                                    pline(0) = coord
                                Else
                                    If isInArray(coord, pline) = False Then
                                        ReDim Preserve pline(UBound(pline) + 1)
                                        pline(UBound(pline)) = coord
                                    End If
                                End If
                            Else
                                msg = "error reading member"
                                MsbTitle = "No Member found"
                                MsbStyle = MsgBoxStyle.Information + MsgBoxStyle.SystemModal
                                answer = MsgBox(msg, MsbStyle, MsbTitle)
                                Exit Sub
                            End If
                        Next

                        Dim spline As Array = (SortPolygonLines(pline))
                        For hpln = LBound(spline) To UBound(spline)
                            With AxisVMVariables.DomainstoDesign(i).FixedCoords
                                Dim a As New AxisVM.RPoint3d
                                a.x = Math.Round(spline(hpln).x, 3)
                                a.y = Math.Round(spline(hpln).y, 3)
                                a.z = Math.Round(spline(hpln).z, 3)
                                .Add(a)
                            End With
                        Next
                        ' Erasing pline gives the next hole an empty list. Without this, member
                        ' IDs of earlier holes would be sorted into the next ring.
                        Erase pline
                    Next
                End If
                '
                ' Add Columns at Nodal Supports
                '

                Dim colcoord As AxisVM.RPoint3d

                ' Supports are numbered 1 to Count. Each support node is tested only against the
                ' outer polygon; holes play no part, and any result other than iorOutside is
                ' accepted. Supports get neither a level check nor a duplicate check, so two
                ' supports at the same position produce two entries.
                Dim cnt = AxisVMVariables.AxNodalSupports.Count
                For ins = 1 To cnt
                    Application.DoEvents()
                    If BolAbbrechen = True Then GoTo EndSub
                    Dim nid As Integer = AxisVMVariables.AxNodalSupports.Item(ins).NodeID
                    ' GetNodeCoord writes the node position into colcoord by reference, and the
                    ' same variable is reused for every support.
                    AxisVMVariables.AxNodes.GetNodeCoord(nid, colcoord)
                    If isInside(sline, sline.Length, colcoord) <> InsideOutsideResult.iorOutside Then
                        Dim CCoord As New AxisVMVariables.ColInfo
                        CCoord.ColCoord = AxisVMInputData.RoundCoord(colcoord)
                        ' ID is the list count before Add, so IDs run 0, 1, 2 and so on in
                        ' insertion order.
                        CCoord.ID = AxisVMVariables.DomainstoDesign(i).ColumnsCoord.Count
                        AxisVMVariables.DomainstoDesign(i).HasColumns = True
                        AxisVMVariables.DomainstoDesign(i).ColumnsCoord.Add(CCoord)
                    End If
                Next

                '
                ' Add Columns at Member Ends
                '
                Dim cntmm = AxisVMVariables.AxMembers.Count
                For imm = 1 To cntmm
                    Application.DoEvents()
                    If BolAbbrechen = True Then GoTo EndSub
                    With AxisVMVariables.AxMembers.Item(imm)
                        ' Only members flagged as columns contribute. Both ends are checked, the
                        ' end node first (inods = 0) and then the start node.
                        If .IsColumn = AxisVM.ELongBoolean.lbTrue Then
                            Dim snod As Integer = .StartNode
                            Dim enod As Integer = .EndNode
                            Dim m_cs_pt1A As AxisVM.RPoint3d
                            Dim m_cs_pt1B As AxisVM.RPoint3d
                            AxisVMVariables.AxNodes.GetNodeCoord(snod, m_cs_pt1A)
                            AxisVMVariables.AxNodes.GetNodeCoord(enod, m_cs_pt1B)
                            For inods = 0 To 1
                                Dim tnod As AxisVM.RPoint3d
                                If inods = 1 Then
                                    tnod = m_cs_pt1A
                                Else
                                    tnod = m_cs_pt1B
                                End If
                                ' An end qualifies only if its z lies within 0.01 of the z of
                                ' element 1 of sline, which serves as the domain level. For
                                ' example, with the contour at z = 3.000, an end at 2.995 passes
                                ' and the far end at 0.000 does not.
                                If Math.Abs(sline(1).z - tnod.z) < 0.01 Then
                                    If isInside(sline, sline.Length, tnod) <> InsideOutsideResult.iorOutside Then
                                        Dim Cnods As New AxisVMVariables.ColInfo
                                        ' Cnods holds the rounded coordinate before it is tested
                                        ' for duplicates or added.
                                        Cnods.ColCoord = AxisVMInputData.RoundCoord(tnod)
                                        Cnods.ID = AxisVMVariables.DomainstoDesign(i).ColumnsCoord.Count
                                        ' HasColumns is set before the duplicate test, so it
                                        ' becomes True even when this end matches a column already
                                        ' listed. Exists applies Cnods.ColCoordEqual to the stored
                                        ' entries. When a match is found the entry is skipped, and
                                        ' the IDs stay without gaps because Count is read again
                                        ' for the next entry.
                                        AxisVMVariables.DomainstoDesign(i).HasColumns = True
                                        If Not AxisVMVariables.DomainstoDesign(i).ColumnsCoord.Exists(AddressOf Cnods.ColCoordEqual) Then AxisVMVariables.DomainstoDesign(i).ColumnsCoord.Add(Cnods)
                                    End If
                                End If
                            Next inods
                        End If
                    End With
                Next imm

            End With

        Next
        ' Normal completion leaves here, so DoInErrorHandler runs only on cancellation.
        Exit Sub

' Reached only through GoTo when BolAbbrechen was set during a DoEvents pause.
EndSub:
        DoInErrorHandler()

    End Sub


    ''' <summary>
    ''' Runs the same contour and position tests as CheckforColumnsandCorners but only sets
    ''' HasColumns for DomainstoDesign(i). It builds no coordinate lists, ignores holes and never
    ''' sets HasColumns back to False, so a True left by an earlier run remains.
    ''' </summary>
    Public Sub CheckforColumns(ByVal i As Integer)

        ' Check for Columns
        Dim coord As Integer
        Dim alllines() As Integer
        Dim pline() As Integer

        ' Check if any Columns or Corners are available
        Dim linesa As Array
        For ial = 0 To AxisVMVariables.DomainstoDesign(i).DomainsfromAxisVM.Count - 1
            Application.DoEvents()
            If BolAbbrechen = True Then GoTo EndSub

            With AxisVMVariables.DomainstoDesign(i).DomainsfromAxisVM(ial)
                linesa = .ContourLines
                For l = LBound(linesa) To UBound(linesa)

                    Application.DoEvents()
                    coord = AxisVMVariables.AxLines(linesa(l)).MemberID
                    If coord > 0 Then
                        If alllines Is Nothing Then
                            ReDim Preserve alllines(0)
                            alllines(0) = coord
                        Else
                            If isInArray(coord, alllines) = False Then
                                ReDim Preserve alllines(UBound(alllines) + 1)
                                alllines(UBound(alllines)) = coord
                            End If
                        End If
                    Else
                        msg = "error reading member"
                        MsbTitle = "No Member found"
                        MsbStyle = MsgBoxStyle.Information + MsgBoxStyle.SystemModal
                        answer = MsgBox(msg, MsbStyle, MsbTitle)
                        Exit Sub
                    End If
                Next

                ' sline is built per domain, and alllines is erased right after sorting so each
                ' domain collects only its own members.
                Dim sline As Array = SortPolygonLines(alllines)
                Erase alllines

                ' Check Columns at Nodal Supports
                Dim colcoord As AxisVM.RPoint3d
                Dim cnt = AxisVMVariables.AxNodalSupports.Count
                For ins = 1 To cnt
                    Application.DoEvents()
                    If BolAbbrechen = True Then GoTo EndSub
                    Dim nid As Integer = AxisVMVariables.AxNodalSupports.Item(ins).NodeID
                    AxisVMVariables.AxNodes.GetNodeCoord(nid, colcoord)
                    ' Any support not outside the contour sets the flag, and the loop keeps
                    ' running after the first hit.
                    If isInside(sline, sline.Length, colcoord) <> InsideOutsideResult.iorOutside Then AxisVMVariables.DomainstoDesign(i).HasColumns = True
                Next
                '
                ' Check Columns at Member Ends
                '
                Dim cntmm = AxisVMVariables.AxMembers.Count
                For imm = 1 To cntmm
                    Application.DoEvents()
                    If BolAbbrechen = True Then GoTo EndSub
                    With AxisVMVariables.AxMembers.Item(imm)
                        If .IsColumn = AxisVM.ELongBoolean.lbTrue Then
                            Dim snod As Integer = .StartNode
                            Dim enod As Integer = .EndNode
                            Dim m_cs_pt1A As AxisVM.RPoint3d
                            Dim m_cs_pt1B As AxisVM.RPoint3d
                            AxisVMVariables.AxNodes.GetNodeCoord(snod, m_cs_pt1A)
                            AxisVMVariables.AxNodes.GetNodeCoord(enod, m_cs_pt1B)
                            For inods = 0 To 1
                                Dim tnod As AxisVM.RPoint3d
                                If inods = 1 Then
                                    tnod = m_cs_pt1A
                                Else
                                    tnod = m_cs_pt1B
                                End If
                                ' Member ends use the same 0.01 level tolerance against element 1
                                ' of sline as in CheckforColumnsandCorners.
                                If Math.Abs(sline(1).z - tnod.z) < 0.01 Then
                                    If isInside(sline, sline.Length, tnod) <> InsideOutsideResult.iorOutside Then AxisVMVariables.DomainstoDesign(i).HasColumns = True
                                End If
                            Next inods
                        End If
                    End With
                Next imm
            End With
        Next
        Exit Sub

EndSub:
        DoInErrorHandler()

    End Sub

    ''' <summary>
    ''' Refills cbComponent only when load cases, combinations and envelopes are all available;
    ''' otherwise the box is left unchanged. The checked radio button decides the content, and each
    ''' branch selects an entry when the list is not empty.
    ''' </summary>
    Public Sub LoadComponent()

        Dim cntc, cntl As Integer
        If Not AxisVMVariables.AxLoadCases Is Nothing And Not AxisVMVariables.AxLoadCombinations Is Nothing And Not AxisVMVariables.AxEnvelopes Is Nothing Then

            ' The box is cleared before refilling so that switching radio buttons does not mix
            ' entries.
            cbComponent.Items.Clear()

            If rbCase.Checked = True Then
                ' Load cases come first, then combinations. With 3 cases and 2 combinations,
                ' indices 0 to 2 are cases 1 to 3 and indices 3 to 4 are combinations 1 to 2.
                Dim cntlc As Integer = AxisVMVariables.AxLoadCases.Count
                For ilc = 1 To cntlc
                    cbComponent.Items.Add(AxisVMVariables.AxLoadCases.get_Name(ilc))
                Next

                Dim cntlco As Integer = AxisVMVariables.AxLoadCombinations.Count
                For ilco = 1 To cntlco
                    cbComponent.Items.Add(AxisVMVariables.AxLoadCombinations.get_Name(ilco))
                Next

                If cbComponent.Items.Count > 0 Then cbComponent.SelectedIndex = 0

            ElseIf rbEnvelope.Checked = True Then
                cntl = AxisVMVariables.AxEnvelopes.Count
                For i = 1 To cntl
                    ' An envelope is listed only if ResultCaseCount for its analysis type is above
                    ' zero. When some envelopes are skipped, cbComponent indices no longer match
                    ' envelope numbers.
                    If Not AxisVMVariables.AxResults.get_ResultCaseCount(AxisVMVariables.AxEnvelopes.get_AnalysisType(i)) <= 0 Then cbComponent.Items.Add(AxisVMVariables.AxEnvelopes.get_Name(i))
                Next
                If cbComponent.Items.Count > 0 Then cbComponent.SelectedIndex = 0
            ElseIf rbCritical.Checked = True Then
                ' Critical combinations require at least one load group; otherwise the cleared box
                ' stays empty.
                If AxisVMVariables.AxLoadGroups.Count > 0 Then
                    Dim ulsind As Integer = -1
                    Dim CombinationTypes As Array
                    ' GetValidCombinationTypes fills CombinationTypes by reference. Each type is
                    ' shown as its localized label from EcombTypetoString.
                    AxisVMVariables.AxLoadCombinations.GetValidCombinationTypes(CombinationTypes)
                    For Each itype As AxisVM.ECombinationType In CombinationTypes
                        If Not cbComponent.Items.Contains(itype) Then
                            cbComponent.Items.Add(EcombTypetoString(itype))
                            ' ulsind records the position of the ctULSALL entry so it can be
                            ' preselected. A value of -1 means the type was not among the valid
                            ' ones, and the first entry is chosen instead.
                            If itype = AxisVM.ECombinationType.ctULSALL Then ulsind = cbComponent.Items.Count - 1
                        End If
                    Next
                    If cbComponent.Items.Count > 0 Then
                        If Not ulsind = -1 Then
                            cbComponent.SelectedIndex = ulsind
                        Else
                            cbComponent.SelectedIndex = 0
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps a combination type to a label from the project resources, using a key built from a type
    ''' name, an underscore and Resourcelang. Pairs of enum members, such as ctSLS1 and ctSLSChar,
    ''' share one key. A key missing from the resources makes ResourceManager.GetString return
    ''' Nothing.
    ''' </summary>
    Public Function EcombTypetoString(ByVal combitem As AxisVM.ECombinationType) As String

        If combitem = AxisVM.ECombinationType.ctOther Then
            Return My.Resources.Resources.ResourceManager.GetString("Other_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctSLS1 Or combitem = AxisVM.ECombinationType.ctSLSChar Then
            Return My.Resources.Resources.ResourceManager.GetString("SLS1_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctSLS2 Or combitem = AxisVM.ECombinationType.ctSLSFreq Then
            Return My.Resources.Resources.ResourceManager.GetString("SLS2_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctSLS3 Or combitem = AxisVM.ECombinationType.ctSLSQuasi Then
            Return My.Resources.Resources.ResourceManager.GetString("SLS3_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULS1 Or combitem = AxisVM.ECombinationType.ctULS Then
            Return My.Resources.Resources.ResourceManager.GetString("ULS1_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULS2 Or combitem = AxisVM.ECombinationType.ctULSSeismic Then
            Return My.Resources.Resources.ResourceManager.GetString("ULS2_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULS3 Or combitem = AxisVM.ECombinationType.ctULSExceptional Then
            Return My.Resources.Resources.ResourceManager.GetString("ULS3_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULSALL Then
            Return My.Resources.Resources.ResourceManager.GetString("ULSALL_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULSa Then
            Return My.Resources.Resources.ResourceManager.GetString("ULSa_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULSb Then
            Return My.Resources.Resources.ResourceManager.GetString("ULSb_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULSab Then
            Return My.Resources.Resources.ResourceManager.GetString("ULSab_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULSALLab Then
            Return My.Resources.Resources.ResourceManager.GetString("ULSALLab_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULSA1 Then
            Return My.Resources.Resources.ResourceManager.GetString("ULSA1_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULSA2 Then
            Return My.Resources.Resources.ResourceManager.GetString("ULSA2_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULSA3 Then
            Return My.Resources.Resources.ResourceManager.GetString("ULSA3_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULSA4 Then
            Return My.Resources.Resources.ResourceManager.GetString("ULSA4_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULSA5 Then
            Return My.Resources.Resources.ResourceManager.GetString("ULSA5_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULSA6 Then
            Return My.Resources.Resources.ResourceManager.GetString("ULSA6_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULSA7 Then
            Return My.Resources.Resources.ResourceManager.GetString("ULSA7_" & Resourcelang)
        ElseIf combitem = AxisVM.ECombinationType.ctULSA8 Then
            Return My.Resources.Resources.ResourceManager.GetString("ULSA8_" & Resourcelang)
        End If

        ' Any type not matched above gets an empty string.
        Return ""

    End Function

End Class
