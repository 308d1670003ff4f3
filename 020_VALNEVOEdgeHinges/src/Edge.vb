' Adds edge connections (line springs) between wall domains and their horizontal contour lines in
' the first model of the running AxisVM application. The caller sets fAxApp and calls Setup before
' the form is used. Setup caches the model collections, picks the UI language and records an undo
' point. btnSet_Click then creates or reuses six spring parameters from the entered stiffnesses,
' and collects the chosen walls. It either keeps or deletes their existing connections, picks each
' wall's bottom and/or top horizontal contour lines and adds a connection per line. Per-wall
' counts collected there are shown by tsTable, and UserResult tells the caller how the form
' closed; Option Strict Off lets text-box strings be assigned directly to numeric fields and
' records.
Option Strict Off
Imports AxisVM
Imports System.ComponentModel
Imports System.Text
Imports System.Reflection
Imports Welravik.Apps.Core
Imports Welravik.Apps.VALNEVO.Info

Public Class Edge
    Private Const STR_PRG_ID As String = "Edge"

#Region "ADD-IN ---------------------------------------------------------------------------------"
    Private _fgRunFromDLL As Boolean = False
    ''' <summary>
    ''' Must be assigned by the caller before Setup, which reads Models.Item(1), Catalog and Version
    ''' from it. Every exit of btnSet_Click sets its Visible back to true.
    ''' </summary>
    Public fAxApp As AxisVMApplication = Nothing
    Public Delegate Sub AxisVMModelSelectionProcessingChangedHandler(ByVal Index As Integer, ByVal NewStatus As ELongBoolean)

#End Region

    ''' <summary>
    ''' Caches model 1 and its nodes, lines and edge connections in fields that btnSet_Click relies
    ''' on. Setting cbSprache.SelectedItem raises SelectedIndexChanged, so the controls are
    ''' relabelled through ChangeLanguage before the form is shown.
    ''' </summary>
    Public Sub Setup()
        Dummy.Dummyfunction()
        AxisModel = fAxApp.Models.Item(1)
        AxisNodes = AxisModel.Nodes
        AxisLines = AxisModel.Lines
        AxisEdgeConnections = AxisModel.EdgeConnections
        Dim AxisCatalog As AxisVMCatalog = fAxApp.Catalog


        ''Checking version
        ''-----------------------------------------------------------------------------------------
        If AxisModel.Settings.ProgramLanguage = ELanguage.lngGerman Then
            cbSprache.SelectedItem = "DE"
        ElseIf AxisModel.Settings.ProgramLanguage = ELanguage.lngFrench Then
            cbSprache.SelectedItem = "FR"
        ElseIf AxisModel.Settings.ProgramLanguage = ELanguage.lngItalian Then
            cbSprache.SelectedItem = "IT"
        ElseIf AxisModel.Settings.ProgramLanguage = ELanguage.lngHungarian Then
            cbSprache.SelectedItem = "HU"
        Else
            cbSprache.SelectedItem = "EN"
        End If

        Dim lRC As Long
        Dim iaMaterials As Array
        Dim intBuild As Integer
        Dim strBuildInfo As String
        Dim strMainVersion As String
        ' The catalog call fills iaMaterials. The update check below runs only when the element at
        ' index 1 is numeric, and otherwise it is skipped.
        lRC = AxisCatalog.GetMaterialNames(CType(-84542731, ENationalDesignCode), iaMaterials)

        If IsNumeric(iaMaterials(1)) Then
            intBuild = CType(iaMaterials(1), Integer)
            strBuildInfo = CType(iaMaterials(2), String)
            ' The first two characters of the application version string are passed as the main
            ' version.
            strMainVersion = fAxApp.Version.Substring(0, 2)
            ' When the check returns True the form is closed, but Setup still goes on to save the
            ' undo point and set UserResult below.
            If CyvoTroInfo.ClosetoUpdate(strMainVersion, strBuildInfo, intBuild, fAxApp.FullExePath, cbSprache.SelectedItem) = True Then Me.Close()
        End If
        ''-----------------------------------------------------------------------------------------

        AxisModel.SaveUndo(My.Resources.ResourceManager.GetString("Title_" & cbSprache.SelectedItem))
        ' Stays eurNothing only until Edge_Load sets eurOk; btnSelect later changes it to
        ' eurSelect.
        UserResult = EUserResult.eurNothing
    End Sub

    ''' <summary>
    ''' ResourceEnding is "_" plus the language code, so "_FR" looks up keys such as
    ''' "Parameters_FR". GetString returns Nothing for a missing key, which leaves that control
    ''' without text.
    ''' </summary>
    Private Sub ChangeLanguage(ResourceEnding As String)
        Dim Resman As Resources.ResourceManager = My.Resources.ResourceManager

        gbParams.Text = Resman.GetString("Parameters" & ResourceEnding)
        gbOptions.Text = Resman.GetString("Options" & ResourceEnding)
        rbAll.Text = Resman.GetString("All" & ResourceEnding)
        rbSelected.Text = Resman.GetString("OnlySelected" & ResourceEnding)
        btnSelect.Text = Resman.GetString("Select" & ResourceEnding)
        gbPosition.Text = Resman.GetString("Position" & ResourceEnding)
        cbxBottom.Text = Resman.GetString("Bottom" & ResourceEnding)
        cbxTop.Text = Resman.GetString("Top" & ResourceEnding)
        cbxPreserve.Text = Resman.GetString("Preserve" & ResourceEnding)
        lblHint.Text = Resman.GetString("Hint" & ResourceEnding)
        btnSet.Text = Resman.GetString("Set" & ResourceEnding)
        Me.Text = Resman.GetString("Title" & ResourceEnding)
        btnCancel.Text = Resman.GetString("Cancel" & ResourceEnding)
        ' Both tolerance labels share one resource key; the thresholds typed next to them are
        ' compared directly with node z coordinates.
        lblTolerance.Text = Resman.GetString("Tolerance" & ResourceEnding) & " [m]"
        lblTolerance2.Text = Resman.GetString("Tolerance" & ResourceEnding) & " [m]"
        Resman = Nothing
    End Sub
    Private Sub Edge_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UIHelper.ApplyTheme(Me)
        ' eurOk is the default outcome for a plain close, and it makes Edge_FormClosing release
        ' the model references.
        UserResult = EUserResult.eurOk
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        ' eurSelect lets the caller tell this close apart from a plain one; the references stay
        ' assigned for it.
        UserResult = EUserResult.eurSelect
        Me.Close()
    End Sub


    ''' <summary>
    ''' eurNothing after Setup, eurOk once loaded, and eurSelect after btnSelect.
    ''' </summary>
    Public UserResult As EUserResult
    Public AxisModel As AxisVMModel
    Public AxisEdgeConnections As AxisVMEdgeConnections
    Private AxisLines As AxisVMLines
    Private AxisNodes As AxisVMNodes

    Private bw As New BackgroundWorker
    Private bLoadLines As Boolean = False
    ''' <summary>
    ''' Two line ends count as the same height when their z values differ by less than 0.0001. For
    ''' example, z = 3.00005 and z = 3.0 make a horizontal line.
    ''' </summary>
    Private dblTol As Double = 0.0001

    Private FormWidthNull As Integer = 431
    Private FormWidthFull As Integer = 750

    Private dblKx As Double
    Private dblKy As Double
    Private dblKz As Double
    Private dblKxx As Double
    Private dblKyy As Double
    Private dblKzz As Double
    Private bAll As Boolean
    ''' <summary>
    ''' -1 means no position chosen, 1 bottom edge only, 2 top edge only, 3 both edges.
    ''' </summary>
    Private iPosition As Integer
    ''' <summary>
    ''' Width of the band above the lowest horizontal contour line whose lines still count as bottom
    ''' edges. dblTopThreshold is the matching band below the highest line.
    ''' </summary>
    Private dblBottomThreshold As Double
    Private dblTopThreshold As Double
    Private bPreserve As Boolean

    ''' <summary>
    ''' Set by btnCancel or by closing the form during a run. Polled in each loop of btnSet_Click
    ''' after Application.DoEvents, and cleared again on the cancel path.
    ''' </summary>
    Private bolCancelActivated As Boolean = False

    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Long)

    ''' <summary>
    ''' lstDomains and lstDomainsID are filled in the same order, so index i1 in the adding loop
    ''' refers to the same wall in both.
    ''' </summary>
    Private lstDomains As New List(Of AxisVMDomain)
    Private lstDomainsID As New List(Of Long)
    ''' <summary>
    ''' Existing connections of the chosen walls. It is filled only when preserving, and LinkExists
    ''' searches it.
    ''' </summary>
    Private lstEdgeConnection As New List(Of REdgeConnectionRec)
    ''' <summary>
    ''' One entry per checked line: {line id, domain id, 1 when a connection exists or 0 when
    ''' missing}.
    ''' </summary>
    Private lstMissingLinks As New List(Of Long())
    ''' <summary>
    ''' One row per processed wall: {domain id, lines already connected, lines missing or to be
    ''' added}. tsTable_Click displays these rows.
    ''' </summary>
    Private lstMissingLinksResumee As New List(Of Long())
    ''' <summary>
    ''' Kept across walls so that the single Yes/No answer given on the first mixed wall also
    ''' applies to the walls after it.
    ''' </summary>
    Private result As DialogResult

    ''' <summary>
    ''' Every runtime error jumps to L1, shows the error and closes the form. The AxisVM window
    ''' stays hidden while the routine runs and is shown again on success, on the validation
    ''' exits, on the cancel path and on an error.
    ''' </summary>
    Private Sub btnSet_Click(sender As Object, e As EventArgs) Handles btnSet.Click
        On Error GoTo L1

        ' Disabling the button keeps a second click from re-entering while the loops pump messages
        ' with DoEvents. Edge_FormClosing also uses this state to detect a running job.
        btnSet.Enabled = False
        fAxApp.Visible = ELongBoolean.lbFalse
        Application.DoEvents()

        ' A cancel flag still pending from before goes straight to the cancel path.
        If bolCancelActivated Then
            GoTo L0
        End If


        ' All eight fields must pass IsNumeric, including a tolerance whose checkbox is cleared.
        If (Not IsNumeric(tbxKx.Text)) Or (Not IsNumeric(tbxKy.Text)) Or (Not IsNumeric(tbxKz.Text)) Or (Not IsNumeric(tbxKxx.Text)) Or (Not IsNumeric(tbxKyy.Text)) Or (Not IsNumeric(tbxKzz.Text)) Or (Not IsNumeric(tbxTolBottom.Text)) Or (Not IsNumeric(tbxTolTop.Text)) Then
            MsgBox("Error in K..")
            btnSet.Enabled = True
            fAxApp.Visible = ELongBoolean.lbTrue
            Exit Sub
        Else
            tbxInfo.AppendText("Loading Parameters...")

            ''
            dblKx = tbxKx.Text
            dblKy = tbxKy.Text
            dblKz = tbxKz.Text

            dblKxx = tbxKxx.Text
            dblKyy = tbxKyy.Text
            dblKzz = tbxKzz.Text

            Dim SpringParams As AxisVMSpringParams = AxisModel.SpringParams

            ' One record is reused for all six parameters: first translation, later rotation, with
            ' only K and KVib changed between them.
            Dim RecSpringyParam As RSpringParam_V161
            RecSpringyParam.SpringType = ESpringParType.sptLine
            RecSpringyParam.DOFType = ESpringParDOFType.spdoftTranslation
            RecSpringyParam.NNType = ESpringParNNType.spnntLinear

            ' The parameter name carries the entered text, for example "VALNEVO_Kx1E+8". The same text
            ' reuses and overwrites the stored parameter. Different text for the same value, such
            ' as "100000000", creates a separate parameter.
            Dim tmpX As String = "VALNEVO_Kx" & tbxKx.Text
            Dim tmpY As String = "VALNEVO_Ky" & tbxKy.Text
            Dim tmpZ As String = "VALNEVO_Kz" & tbxKz.Text

            Dim tmpXX As String = "VALNEVO_Kxx" & tbxKxx.Text
            Dim tmpYY As String = "VALNEVO_Kyy" & tbxKyy.Text
            Dim tmpZZ As String = "VALNEVO_Kzz" & tbxKzz.Text

            ' IndexOfName results of zero or less are treated as not found and a new parameter is
            ' added. Otherwise the stored record at that index is overwritten with the new
            ' stiffness.
            Dim idxX As Integer = SpringParams.IndexOfName(tmpX)
            RecSpringyParam.K = tbxKx.Text
            RecSpringyParam.KVib = tbxKx.Text
            If idxX <= 0 Then
                idxX = SpringParams.Add_V161(tmpX, RecSpringyParam)
            Else
                SpringParams.get_Item(idxX).FullRec_V161 = RecSpringyParam
            End If

            RecSpringyParam.K = tbxKy.Text
            RecSpringyParam.KVib = tbxKy.Text
            Dim idxY As Integer = SpringParams.IndexOfName(tmpY)
            If idxY <= 0 Then
                idxY = SpringParams.Add_V161(tmpY, RecSpringyParam)
            Else
                SpringParams.get_Item(idxY).FullRec_V161 = RecSpringyParam
            End If

            RecSpringyParam.K = tbxKz.Text
            RecSpringyParam.KVib = tbxKz.Text
            Dim idxZ As Integer = SpringParams.IndexOfName(tmpZ)
            If idxZ <= 0 Then
                idxZ = SpringParams.Add_V161(tmpZ, RecSpringyParam)
            Else
                SpringParams.get_Item(idxZ).FullRec_V161 = RecSpringyParam
            End If

            ' Switches the shared record to rotation with no damping. All other fields carry over
            ' from the translational setup.
            RecSpringyParam.DOFType = ESpringParDOFType.spdoftRotation
            RecSpringyParam.DampingType = ESpringParDampingType.spdtNoDamping
            RecSpringyParam.C = 0.0

            RecSpringyParam.K = tbxKxx.Text
            RecSpringyParam.KVib = tbxKxx.Text
            Dim idxXX As Integer = SpringParams.IndexOfName(tmpXX)
            If idxXX <= 0 Then
                idxXX = SpringParams.Add_V161(tmpXX, RecSpringyParam)
            Else
                SpringParams.get_Item(idxXX).FullRec_V161 = RecSpringyParam
            End If

            RecSpringyParam.K = tbxKyy.Text
            RecSpringyParam.KVib = tbxKyy.Text
            Dim idxYY As Integer = SpringParams.IndexOfName(tmpYY)
            If idxYY <= 0 Then
                idxYY = SpringParams.Add_V161(tmpYY, RecSpringyParam)
            Else
                SpringParams.get_Item(idxYY).FullRec_V161 = RecSpringyParam
            End If

            RecSpringyParam.K = tbxKzz.Text
            RecSpringyParam.KVib = tbxKzz.Text
            Dim idxZZ As Integer = SpringParams.IndexOfName(tmpZZ)
            If idxZZ <= 0 Then
                idxZZ = SpringParams.Add_V161(tmpZZ, RecSpringyParam)
            Else
                SpringParams.get_Item(idxZZ).FullRec_V161 = RecSpringyParam
            End If


            Dim RecSpringyParamIndexes As New RSpringParamIndexes ''Struktur für Federparameter
            ' Math.Max stores any negative index returned by IndexOfName or Add_V161 as 0. The
            ' same six indexes are given to every connection added in this run.
            RecSpringyParamIndexes.x = Math.Max(idxX, 0)
            RecSpringyParamIndexes.xx = Math.Max(idxXX, 0)

            RecSpringyParamIndexes.y = Math.Max(idxY, 0)
            RecSpringyParamIndexes.yy = Math.Max(idxYY, 0)

            RecSpringyParamIndexes.z = Math.Max(idxZ, 0)
            RecSpringyParamIndexes.zz = Math.Max(idxZZ, 0)

            If rbAll.Checked = True Then
                bAll = True
            Else
                bAll = False
            End If

            Dim bolStop As Boolean = False

            iPosition = -1 ''No selection

            ' Both boxes give position 3 and read both thresholds. A single box reads only its own
            ' threshold, and the other field keeps its earlier value but is not used for that
            ' position.
            If cbxBottom.Checked = True And cbxTop.Checked = True Then
                iPosition = 3
                dblBottomThreshold = tbxTolBottom.Text
                dblTopThreshold = tbxTolTop.Text
            ElseIf cbxBottom.Checked = True And cbxTop.Checked = False Then
                iPosition = 1 ''bottom
                dblBottomThreshold = tbxTolBottom.Text
            ElseIf cbxTop.Checked = True And cbxBottom.Checked = False Then
                iPosition = 2 ''top
                dblTopThreshold = tbxTolTop.Text
            End If

            ' The six spring parameters have already been written to the model when this exit is
            ' taken.
            If iPosition = -1 Then
                tbxInfo.AppendText("No location for edge connections selected..." & vbCrLf)
                btnSet.Enabled = True
                fAxApp.Visible = ELongBoolean.lbTrue
                Exit Sub
            End If

            bPreserve = cbxPreserve.Checked
            ''

            tbxInfo.AppendText("done" & vbCrLf)

            ' Both result lists restart empty, so the table always shows only the latest run.
            lstMissingLinks = New List(Of Long())
            lstMissingLinksResumee = New List(Of Long())


            tbxInfo.AppendText("Loading Domains...")
            ''Getting all domain selected
            Dim AxisDomains As AxisVMDomains = AxisModel.Domains
            lstDomains = New List(Of AxisVMDomain)

            Dim NoDomains As Integer


            ' With "All", every wall in the model is selected here and deselected again at the end
            ' or on the cancel path. Otherwise the user's current wall selection must not be
            ' empty.
            If bAll = True Then ''select all domains if selected
                tbxInfo.AppendText("selecting all walls" & vbCrLf)
                AxisDomains.SelectAllWalls(ELongBoolean.lbTrue)
            Else
                If AxisDomains.SelCount <= 0 Then
                    MsgBox("No domains selected!")
                    GoTo L0
                End If
            End If

            Dim iaDomainIds As Array = Array.CreateInstance(GetType(Long), 0)

            ' GetSelectedWallIds fills iaDomainIds and returns the count; zero stops the run
            ' before anything else is changed.
            NoDomains = AxisDomains.GetSelectedWallIds(iaDomainIds)

            If NoDomains <= 0 Then
                MsgBox("No domains selected!")
                GoTo L0
            End If


            Application.DoEvents()
            ' Progress steps are one per wall while loading, one per connection while scanning,
            ' and one per wall while adding. For example, 3 walls and 10 connections give a
            ' maximum of 16.
            prbLoading.Maximum = iaDomainIds.Length * 2 + AxisEdgeConnections.Count
            prbLoading.Visible = True

            Dim iProgress As Integer = 1

            tbxInfo.AppendText(vbCrLf & "Loading selected domains:" & vbCrLf)

            Dim iDomainsFound As Integer = 1
            Dim lngId As Long
            lstDomainsID.Clear()
            lstDomains.Clear()
            For Each lngId In iaDomainIds
                Application.DoEvents()
                If bolCancelActivated Then
                    GoTo L0
                End If

                tbxInfo.AppendText("Domain: " & iDomainsFound & "/" & iaDomainIds.Length & vbCrLf)
                iDomainsFound = iDomainsFound + 1
                prbLoading.Value = iProgress
                iProgress = iProgress + 1
                lstDomains.Add(AxisDomains.Item(lngId))
                lstDomainsID.Add(lngId)
            Next
            tbxInfo.AppendText("done" & vbCrLf)


            lstEdgeConnection = New List(Of REdgeConnectionRec)
            Dim connec As AxisVMEdgeConnections = AxisModel.EdgeConnections
            Dim recEC As REdgeConnectionRec

            ' Preserving copies the existing connections of the chosen walls into
            ' lstEdgeConnection, so that LinkExists can later tell which lines are already
            ' connected.
            If bPreserve = True Then
                ''preserve existing edges
                tbxInfo.AppendText("Loading existing edges..." & vbCrLf)

                Dim NoEdges As Long = AxisEdgeConnections.Count
                ' Edge connections are addressed with 1-based indexes from 1 to Count.
                For j As Long = 1 To NoEdges
                    Application.DoEvents()
                    If bolCancelActivated Then
                        GoTo L0
                    End If

                    Call connec.GetRec(j, recEC)
                    tbxInfo.AppendText("Edge connection: " & j & "/" & AxisEdgeConnections.Count & vbCrLf)
                    prbLoading.Value = iProgress
                    iProgress = iProgress + 1

                    If lstDomainsID.Contains(recEC.DomainId) Then
                        lstEdgeConnection.Add(recEC)
                    End If
                Next

                tbxInfo.AppendText("done" & vbCrLf)
            Else
                ''delete all existing edges in selected domains 
                Call AxisEdgeConnections.SelectAll(ELongBoolean.lbFalse)
                AxisModel.Refresh()

                Dim NoEdges As Long = AxisEdgeConnections.Count
                For j As Long = 1 To NoEdges
                    Application.DoEvents()
                    If bolCancelActivated Then
                        GoTo L0
                    End If

                    Call connec.GetRec(j, recEC)
                    tbxInfo.AppendText("Edge connection: " & j & "/" & AxisEdgeConnections.Count & vbCrLf)
                    prbLoading.Value = iProgress
                    iProgress = iProgress + 1

                    If lstDomainsID.Contains(recEC.DomainId) Then
                        AxisEdgeConnections.set_Selected(j, ELongBoolean.lbTrue)
                    End If
                Next

                AxisEdgeConnections.DeleteSelected()
                tbxInfo.AppendText("done" & vbCrLf)
            End If

            ' Progress is set to the wall count plus the connection count as it is now. After
            ' deletions this is the reduced count.
            prbLoading.Value = iaDomainIds.Length + AxisEdgeConnections.Count
            iProgress = iaDomainIds.Length + AxisEdgeConnections.Count

            tbxInfo.AppendText("Starting adding routine..." & vbCrLf)
            Dim iaLineIds As Array = Array.CreateInstance(GetType(Long), 0)
            Dim anode1 As New RNode
            Dim anode2 As New RNode
            Dim i1 As Integer = 0


            For i1 = 0 To lstDomains.Count - 1
                Application.DoEvents()
                If bolCancelActivated Then
                    GoTo L0
                End If

                prbLoading.Value = iProgress
                iProgress = iProgress + 1
                tbxInfo.AppendText("Adding process for domain (" & lstDomainsID.Item(i1) & "): " & i1 + 1 & "/" & lstDomains.Count & vbCrLf)

                Dim ContourLines As New List(Of Long)
                iaLineIds = lstDomains(i1).ContourLines


                ' Sentinels: any real horizontal line replaces them. A wall with no horizontal
                ' contour line keeps them and gets no lines.
                Dim topdecklevel As Double = -1.0E+50 ''start with minus infinitiv
                Dim bottomdecklevel As Double = 1.0E+50 ''start with plus infinitiv

                tbxInfo.AppendText("Getting contour lines of domain..." & vbCrLf)

                Dim LineId As Long


                ' Only contour lines whose two end nodes lie at the same height enter
                ' ContourLines, and the start node's z updates the top and bottom levels. For
                ' example, a wall with horizontal lines at z = 0 and z = 3 gets bottom level 0 and
                ' top level 3.
                For Each LineId In iaLineIds ''first take all horizontal contourlines
                    Call AxisNodes.GetNode(AxisLines(LineId).StartNode, anode1)
                    Call AxisNodes.GetNode(AxisLines(LineId).EndNode, anode2)

                    If Math.Abs(anode1.z - anode2.z) < dblTol Then
                        '' Found horizontal line
                        ContourLines.Add(LineId)

                        If topdecklevel < anode1.z Then
                            topdecklevel = anode1.z
                        End If
                        If bottomdecklevel > anode1.z Then
                            bottomdecklevel = anode1.z
                        End If
                    End If

                Next

                tbxInfo.AppendText("Top line at: " & topdecklevel & ", bottom line at: " & bottomdecklevel & vbCrLf)

                tbxInfo.AppendText("Start line selection..." & vbCrLf)

                ''Filtering the selected lines by choice  
                Dim FilteredlstLines As New List(Of Long)

                ' The copy shares indexes with ContourLines, so the backward loop below can read
                ' ContourLines(k) and remove the same item from FilteredlstLines.
                For Each vitem As Long In ContourLines
                    FilteredlstLines.Add(vitem)
                Next


                If iPosition > 0 Then
                    ' Walking backward means RemoveAt(k) only shifts items that were already
                    ' checked. With bottom 0, top 3 and both thresholds 0.1, position 1 keeps z ≤
                    ' 0.1 and position 2 keeps z ≥ 2.9. Position 3 drops lines strictly between
                    ' 0.1 and 2.9.
                    For k As Long = ContourLines.Count - 1 To 0 Step -1

                        Call AxisNodes.GetNode(AxisLines(ContourLines(k)).StartNode, anode1)
                        If iPosition = 1 Then
                            'bottom edge
                            If anode1.z > (bottomdecklevel + dblBottomThreshold) Then
                                FilteredlstLines.RemoveAt(k)
                            End If
                        ElseIf iPosition = 2 Then
                            'top edge
                            If anode1.z < (topdecklevel - dblTopThreshold) Then
                                FilteredlstLines.RemoveAt(k)
                            End If
                        Else
                            'both edges
                            If (anode1.z > (bottomdecklevel + dblBottomThreshold)) And (anode1.z < (topdecklevel - dblTopThreshold)) Then
                                FilteredlstLines.RemoveAt(k)
                            End If
                        End If
                    Next
                End If
                tbxInfo.AppendText("done" & vbCrLf)

                Application.DoEvents()

                Dim bolStart As Boolean = True

                ' A new summary row is started per wall, and the counters below update it through
                ' the last index.
                lstMissingLinksResumee.Add(New Long(2) {CLng(lstDomainsID.Item(i1)), 0, 0})

                ''preserving process for existing edges
                If bPreserve = True Then
                    tbxInfo.AppendText("Start preserving routine: .. " & vbCrLf)

                    Dim bolExisting As Boolean = False
                    Dim bolMissing As Boolean = False

                    ' Every kept line is checked: lines with a link are counted and removed, so only
                    ' the missing ones stay in FilteredlstLines.
                    For lNr As Long = FilteredlstLines.Count - 1 To 0 Step -1
                        Application.DoEvents()
                        If bolCancelActivated Then
                            GoTo L0
                        End If

                        If LinkExists(FilteredlstLines.Item(lNr), CLng(lstDomainsID.Item(i1))) = True Then
                            tbxInfo.AppendText("Found link at: " & FilteredlstLines.Item(lNr) & vbCrLf)
                            ' Each checked line is also logged individually in lstMissingLinks
                            ' with its existing/missing flag.
                            lstMissingLinks.Add(New Long(2) {FilteredlstLines.Item(lNr), CLng(lstDomainsID.Item(i1)), 1}) ''existing
                            lstMissingLinksResumee(lstMissingLinksResumee.Count - 1)(1) += 1
                            bolExisting = True
                            FilteredlstLines.RemoveAt(lNr)
                        Else
                            lstMissingLinks.Add(New Long(2) {FilteredlstLines.Item(lNr), CLng(lstDomainsID.Item(i1)), 0}) ''not existing
                            lstMissingLinksResumee(lstMissingLinksResumee.Count - 1)(2) += 1
                            bolMissing = True
                        End If
                    Next


                    ' The question is asked only once per run, on the first wall that has both
                    ' connected and unconnected lines. Before that, a wall with only missing lines
                    ' is filled and a wall with only existing lines is skipped.
                    bolStart = bolExisting And bolMissing

                    If bolStart = True And bolStop = False Then
                        result = MessageBox.Show(My.Resources.ResourceManager.GetString("Question_" & cbSprache.SelectedItem), My.Resources.ResourceManager.GetString("QTitel_" & cbSprache.SelectedItem), MessageBoxButtons.YesNo)
                        bolStop = True
                        If result = DialogResult.Yes Then
                            bolStart = True
                        Else
                            bolStart = False
                        End If
                    Else
                        If bolExisting = False And bolMissing = True Then
                            bolStart = True
                        ElseIf bolExisting = True And bolMissing = False Then
                            bolStart = False
                        End If
                    End If

                    ' After a No, walls with any existing connection are skipped entirely, and
                    ' walls with none get all their lines.
                    If bolStop = True And result = DialogResult.No Then
                        If bolExisting = True Then
                            bolStart = False
                        Else
                            bolStart = True
                        End If
                    End If

                    ' After a Yes, every later wall is filled. Since connected lines were removed
                    ' above, only the missing lines are added.
                    If bolStop = True And result = DialogResult.Yes Then
                        bolStart = True
                    End If

                Else
                    ''not preserving existing edges
                    lstMissingLinksResumee(lstMissingLinksResumee.Count - 1)(2) = FilteredlstLines.Count

                End If

                tbxInfo.AppendText("done" & vbCrLf)


                If bolStart = True Then
                    ''Write edge connection into model
                    tbxInfo.AppendText("Adding edge connection..." & vbCrLf)
                    ' One connection per remaining line, each with the same six spring parameter
                    ' indexes. The domain and line ids are narrowed to Integer with CInt.
                    For llayer As Long = 0 To FilteredlstLines.Count - 1
                        Application.DoEvents()
                        If bolCancelActivated Then
                            GoTo L0
                        End If

                        Dim AxisEdgeConnection As New REdgeConnectionRec_V172
                        AxisEdgeConnection.DomainId = CInt(lstDomainsID.Item(i1))
                        AxisEdgeConnection.LineId = CInt(FilteredlstLines.Item(llayer))
                        AxisEdgeConnection.SpringParamIndexes = RecSpringyParamIndexes
                        Dim newindex As Long = AxisEdgeConnections.Add_V172(AxisEdgeConnection)
                        tbxInfo.AppendText("...Adding edge at line: " & FilteredlstLines.Item(llayer) & ", for domain: " & lstDomainsID.Item(i1) & " (" & newindex & ")" & vbCrLf)
                    Next
                    tbxInfo.AppendText("done" & vbCrLf)
                End If

            Next

            ' Only walls selected by "All" are deselected; a user selection is left as it was.
            If bAll = True Then
                ''deselect domains
                AxisDomains.SelectAllWalls(ELongBoolean.lbFalse)
            End If

            ' The results table becomes reachable only after a run finishes without cancel or
            ' error.
            tsTable.Visible = True
            prbLoading.Visible = False
            btnSet.Enabled = True
            fAxApp.Visible = ELongBoolean.lbTrue

            Exit Sub
        End If
' This is the cancel and abort path. It clears the cancel flag so the next run starts fresh and,
' as the end of a run does, deselects the walls that "All" selected.
L0:
        bolCancelActivated = False
        btnSet.Enabled = True
        fAxApp.Visible = ELongBoolean.lbTrue
        If bAll = True Then
            AxisModel.Domains.SelectAllWalls(ELongBoolean.lbFalse)
        End If
        prbLoading.Value = 0
        prbLoading.Visible = False

        MsgBox("", MsgBoxStyle.Exclamation)

        Exit Sub
' Any failing call lands here. The button is re-enabled before Close, so Edge_FormClosing treats
' this as a normal close instead of a cancel.
L1:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        btnSet.Enabled = True
        fAxApp.Visible = ELongBoolean.lbTrue
        Me.Close()
    End Sub

    ''' <summary>
    ''' Linear search for a record matching both line and domain. When not preserving,
    ''' lstEdgeConnection is empty, so the result is always False.
    ''' </summary>
    Private Function LinkExists(linID As Long, domID As Long) As Boolean
        LinkExists = False
        For Each item As REdgeConnectionRec In lstEdgeConnection
            If linID = item.LineId Then
                If domID = item.DomainId Then
                    LinkExists = True
                    Exit For
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' When no cancellation is pending, writes the model's line count to tbxKx and then each line
    ''' number in turn to tbxKxx.
    ''' </summary>
    Private Sub bw_DoWork(sender As Object, e As DoWorkEventArgs)
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)

        Dim i As Integer = 0

        If bw.CancellationPending = True Then
            e.Cancel = True
        Else
            MsgBox("Start Loading")
            AxisLines = AxisModel.Lines

            tbxKx.Text = AxisLines.Count

            For lngLine As Long = 1 To AxisLines.Count
                tbxKxx.Text = lngLine
            Next
            MsgBox("Finish Loading")

        End If
    End Sub

    Private Sub bw_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs)
        If e.Cancelled = True Then
            MsgBox("Canceled!")
        ElseIf e.Error IsNot Nothing Then
            MsgBox("Error: " & e.Error.Message)
        Else
            MsgBox("Loaded")
            ' bLoadLines becomes True only when the work finished without cancel or error.
            bLoadLines = True

        End If
    End Sub

    Private Sub bw_ProgressChanged(sender As Object, e As ProgressChangedEventArgs)

    End Sub

    Private Sub cbxAll_CheckedChanged(sender As Object, e As EventArgs)

    End Sub


    Private Sub cbxBottom_CheckedChanged(sender As Object, e As EventArgs) Handles cbxBottom.CheckedChanged

    End Sub

    Private Sub cbxTop_CheckedChanged(sender As Object, e As EventArgs) Handles cbxTop.CheckedChanged


    End Sub

    Private Sub tsInfo_Click(sender As Object, e As EventArgs)


    End Sub


    ''' <summary>
    ''' Each click opens a new Table window with one row per processed wall from
    ''' lstMissingLinksResumee. The rows show domain id, connected count and missing count, with
    ''' localized column headers.
    ''' </summary>
    Private Sub tsTable_Click(sender As Object, e As EventArgs) Handles tsTable.Click
        Dim frmResults As New Table
        frmResults.Text = Me.Text
        frmResults.Show()

        Dim row As String()

        With frmResults.dgvLinks ''to fill the datagridview with columns names
            .ColumnCount = 3
            .Columns(0).Name = My.Resources.ResourceManager.GetString("Domain_" & cbSprache.SelectedItem)
            .Columns(1).Name = My.Resources.ResourceManager.GetString("FEdge_" & cbSprache.SelectedItem)
            .Columns(2).Name = My.Resources.ResourceManager.GetString("MEdges_" & cbSprache.SelectedItem)
        End With

        With lstMissingLinksResumee ''then the datagridview will be filled with results
            For i As Long = 0 To .Count - 1
                row = New String() {.Item(i)(0), .Item(i)(1), .Item(i)(2)}
                frmResults.dgvLinks.Rows.Add(row)
            Next
        End With

    End Sub


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' When idle, the form simply closes. During a run the flag alone stops the loops at their
        ' next check and leads to the cancel path.
        If btnSet.Enabled = True Then
            Me.Close()
        End If
        bolCancelActivated = True

    End Sub

    ''' <summary>
    ''' References are released only for eurOk. With eurSelect, set by btnSelect, they stay assigned
    ''' when the form closes. A close during a run cancels the run as btnCancel does, and the
    ''' references stay for its cancel path.
    ''' </summary>
    Private Sub Edge_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If btnSet.Enabled = False Then
            bolCancelActivated = True
        ElseIf UserResult = EUserResult.eurOk Then
            AxisModel = Nothing
            AxisNodes = Nothing
            AxisLines = Nothing
            fAxApp = Nothing
        End If
    End Sub

    Private Sub tbxTolBottom_TextChanged(sender As Object, e As EventArgs) Handles tbxTolBottom.TextChanged

    End Sub

    Private Sub lblTolerance_Click(sender As Object, e As EventArgs) Handles lblTolerance.Click

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ButtonInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        CyvoTroInfo.ShowInfo(fAxApp.FullExePath, Me)
    End Sub

    ''' <summary>
    ''' Relabels every control with the chosen language. It also fires when Setup assigns the
    ''' language.
    ''' </summary>
    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged
        ChangeLanguage("_" & cbSprache.SelectedItem)
    End Sub

    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        ' Opens the support link returned by AppsResourceManager with the system's default
        ' handler.
        Process.Start(AppsResourceManager.GetSupportLink)
    End Sub
End Class
