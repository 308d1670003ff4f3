' Connects the form to a running AxisVM over COM, gates startup on an update check and a license
' check, starts the background reader, and merges touching line loads into uniform groups. Setup
' drives startup. It calls connectAxisVMVariables to fill the shared Ax* references and the
' language box, reads the model folder, and only after both checks pass starts bwReadInfo. A user
' close without an OK or select result calls DisconnectAxisVMVariables, which clears those same
' references, and requests a stop of a running read. GroupLinesinTotalLenghtPosNeg reads no form
' state except DTol.
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar
Imports AxisVM
Imports Newtonsoft.Json
Imports Welravik.Apps.Core
Imports _3D2.My.Resources

Partial Public Class frm3Dto2D
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"

#End Region

#Region "Membercode"

    ''' <summary>
    ''' Consumes LLines, since every input load is removed from it, so callers must pass a list they
    ''' no longer need. Each group starts from the first remaining load. Loads that touch the group
    ''' in plan are folded in: x and y must match within DTol, and z is ignored. A touching load of
    ''' opposite sign closes the group and seeds the next one. An empty list returns an empty list.
    ''' </summary>
    Public Function GroupLinesinTotalLenghtPosNeg(LLines As List(Of myLoads)) As List(Of myLoads)
        ' On an error, control jumps to error_handler, which reports Erl, the last numeric line
        ' label passed; the numeric labels in this method exist for that message.
        On Error GoTo error_handler

        ' LTot and LoadTot hold the running length and resultant of the group being built, and
        ' their ratio is its uniform intensity.
        Dim LLinesNew As New List(Of myLoads)
        Dim LTot As Double = 0.0

1:      Dim LoadTot As Double
2:      Do While LLines.Count <> 0
3:          Dim myLoadsNew As New myLoads
            ' The seed turns a trapezoidal load into a uniform one with the same resultant.
            ' Example: a load from (0,0,0) to (2,0,0) with intensities 3 and 5 gives LTot 2 and
            ' LoadTot (3+5)/2*2 = 8, so both ends become 4. A zero-length seed gives 0/0, which on
            ' Double yields NaN rather than an error.
            Dim i As Integer = 0
4:          myLoadsNew.LoadCaseUID = LLines(i).LoadCaseUID
5:          myLoadsNew.LoadGroupID = LLines(i).LoadGroupID
6:          myLoadsNew.ELoadIntensity = LLines(i).ELoadIntensity
7:          myLoadsNew.SLoadIntensity = LLines(i).SLoadIntensity
8:          myLoadsNew.ENode = LLines(i).ENode
9:          myLoadsNew.SNode = LLines(i).SNode
10:         LTot = Math.Sqrt((myLoadsNew.ENode.z - myLoadsNew.SNode.z) ^ 2 + (myLoadsNew.ENode.x - myLoadsNew.SNode.x) ^ 2 + (myLoadsNew.ENode.y - myLoadsNew.SNode.y) ^ 2)
11:         LoadTot = (LLines(i).SLoadIntensity + LLines(i).ELoadIntensity) / 2 * LTot
12:         myLoadsNew.SLoadIntensity = LoadTot / LTot
13:         myLoadsNew.ELoadIntensity = LoadTot / LTot
14:         LLines.RemoveAt(0)
            ' i is reset because it indexed the seed. After any removal, i is stepped back so the
            ' following i += 1 lands on the item that slid into that slot. The scan ends when i
            ' reaches the shrinking count.
            i = 0
15:         Do Until i = LLines.Count
                Dim myLoads As New myLoads
                myLoads = LLines.Item(i)
16:             Dim LoadTotNew As Double
                ' bRemoveLoad is set only in the merge arms, so a candidate that touches nowhere
                ' stays in LLines for a later group.
                Dim bRemoveLoad As Boolean = False
                ' The candidate's own length and resultant are computed before any test. The four
                ' endpoint pairings are tried in order: start to start, start to group end, end to
                ' group start, end to end. Only the first that matches is used.
                Dim LTotNew As Double = Math.Sqrt((myLoads.ENode.z - myLoads.SNode.z) ^ 2 + (myLoads.ENode.x - myLoads.SNode.x) ^ 2 + (myLoads.ENode.y - myLoads.SNode.y) ^ 2)
17:             LoadTotNew = (myLoads.SLoadIntensity + myLoads.ELoadIntensity) / 2 * LTotNew
18:             If Math.Abs(myLoads.SNode.x - myLoadsNew.SNode.x) < DTol And Math.Abs(myLoads.SNode.y - myLoadsNew.SNode.y) < DTol Then
19:                 If myLoads.SLoadIntensity >= 0 And myLoads.ELoadIntensity >= 0 And myLoadsNew.SLoadIntensity < 0 Or myLoads.SLoadIntensity <= 0 And myLoads.ELoadIntensity <= 0 And myLoadsNew.SLoadIntensity > 0 Then
20:                     LLinesNew.Add(myLoadsNew)
                        ' On a sign change the finished group is emitted and the candidate seeds
                        ' the next one. The candidate leaves LLines, as a merged load does.
                        myLoadsNew = New myLoads
                        ' The new group restarts LTot and LoadTot from the candidate alone, so the
                        ' totals of the emitted group do not carry over.
                        myLoadsNew.LoadCaseUID = LLines(i).LoadCaseUID
                        myLoadsNew.LoadGroupID = LLines(i).LoadGroupID
                        myLoadsNew.ELoadIntensity = LLines(i).ELoadIntensity
                        myLoadsNew.SLoadIntensity = LLines(i).SLoadIntensity
                        myLoadsNew.ENode = LLines(i).ENode
                        myLoadsNew.SNode = LLines(i).SNode
                        LTot = Math.Sqrt((myLoadsNew.ENode.z - myLoadsNew.SNode.z) ^ 2 + (myLoadsNew.ENode.x - myLoadsNew.SNode.x) ^ 2 + (myLoadsNew.ENode.y - myLoadsNew.SNode.y) ^ 2)
                        LoadTot = (LLines(i).SLoadIntensity + LLines(i).ELoadIntensity) / 2 * LTot
                        myLoadsNew.SLoadIntensity = LoadTot / LTot
                        myLoadsNew.ELoadIntensity = LoadTot / LTot
                        LLines.RemoveAt(i) : i -= 1
                    Else
                        ' Start meets start, so the candidate runs away from the group start, and
                        ' the group start moves to the candidate's far end; only x and y change.
                        myLoadsNew.SNode.x = myLoads.ENode.x
                        myLoadsNew.SNode.y = myLoads.ENode.y
                        bRemoveLoad = True
                    End If
21:             ElseIf Math.Abs(myLoads.SNode.x - myLoadsNew.ENode.x) < DTol And Math.Abs(myLoads.SNode.y - myLoadsNew.ENode.y) < DTol Then
                    ' VB's And binds tighter than Or, so this reads as (candidate ends both >= 0
                    ' and group < 0) or (candidate ends both <= 0 and group > 0). The group is
                    ' uniform, so SLoadIntensity stands for both ends. A group at exactly 0 never
                    ' splits, and a candidate with mixed signs never splits. A candidate at 0 and
                    ' 0 splits from any nonzero group.
                    If myLoads.SLoadIntensity >= 0 And myLoads.ELoadIntensity >= 0 And myLoadsNew.SLoadIntensity < 0 Or myLoads.SLoadIntensity <= 0 And myLoads.ELoadIntensity <= 0 And myLoadsNew.SLoadIntensity > 0 Then
                        LLinesNew.Add(myLoadsNew)
                        myLoadsNew = New myLoads
                        myLoadsNew.LoadCaseUID = LLines(i).LoadCaseUID
                        myLoadsNew.LoadGroupID = LLines(i).LoadGroupID
                        myLoadsNew.ELoadIntensity = LLines(i).ELoadIntensity
                        myLoadsNew.SLoadIntensity = LLines(i).SLoadIntensity
                        myLoadsNew.ENode = LLines(i).ENode
                        myLoadsNew.SNode = LLines(i).SNode
                        LTot = Math.Sqrt((myLoadsNew.ENode.z - myLoadsNew.SNode.z) ^ 2 + (myLoadsNew.ENode.x - myLoadsNew.SNode.x) ^ 2 + (myLoadsNew.ENode.y - myLoadsNew.SNode.y) ^ 2)
                        LoadTot = (LLines(i).SLoadIntensity + LLines(i).ELoadIntensity) / 2 * LTot
                        myLoadsNew.SLoadIntensity = LoadTot / LTot
                        myLoadsNew.ELoadIntensity = LoadTot / LTot
                        LLines.RemoveAt(i) : i -= 1
                    Else
                        ' The candidate starts where the group ends, so the group end moves to the
                        ' candidate end.
                        myLoadsNew.ENode.x = myLoads.ENode.x
                        myLoadsNew.ENode.y = myLoads.ENode.y
                        bRemoveLoad = True
                    End If
22:             ElseIf Math.Abs(myLoads.ENode.x - myLoadsNew.SNode.x) < DTol And Math.Abs(myLoads.ENode.y - myLoadsNew.SNode.y) < DTol Then
                    If myLoads.SLoadIntensity >= 0 And myLoads.ELoadIntensity >= 0 And myLoadsNew.SLoadIntensity < 0 Or myLoads.SLoadIntensity <= 0 And myLoads.ELoadIntensity <= 0 And myLoadsNew.SLoadIntensity > 0 Then
                        LLinesNew.Add(myLoadsNew)
                        myLoadsNew = New myLoads
                        myLoadsNew.LoadCaseUID = LLines(i).LoadCaseUID
                        myLoadsNew.LoadGroupID = LLines(i).LoadGroupID
                        myLoadsNew.ELoadIntensity = LLines(i).ELoadIntensity
                        myLoadsNew.SLoadIntensity = LLines(i).SLoadIntensity
                        myLoadsNew.ENode = LLines(i).ENode
                        myLoadsNew.SNode = LLines(i).SNode
                        LTot = Math.Sqrt((myLoadsNew.ENode.z - myLoadsNew.SNode.z) ^ 2 + (myLoadsNew.ENode.x - myLoadsNew.SNode.x) ^ 2 + (myLoadsNew.ENode.y - myLoadsNew.SNode.y) ^ 2)
                        LoadTot = (LLines(i).SLoadIntensity + LLines(i).ELoadIntensity) / 2 * LTot
                        myLoadsNew.SLoadIntensity = LoadTot / LTot
                        myLoadsNew.ELoadIntensity = LoadTot / LTot
                        LLines.RemoveAt(i) : i -= 1
                    Else
                        ' The candidate ends where the group starts, so the group start moves to
                        ' the candidate start.
                        myLoadsNew.SNode.x = myLoads.SNode.x
                        myLoadsNew.SNode.y = myLoads.SNode.y
                        bRemoveLoad = True
                    End If
23:             ElseIf Math.Abs(myLoads.ENode.x - myLoadsNew.ENode.x) < DTol And Math.Abs(myLoads.ENode.y - myLoadsNew.ENode.y) < DTol Then
                    If myLoads.SLoadIntensity >= 0 And myLoads.ELoadIntensity >= 0 And myLoadsNew.SLoadIntensity < 0 Or myLoads.SLoadIntensity <= 0 And myLoads.ELoadIntensity <= 0 And myLoadsNew.SLoadIntensity > 0 Then
                        LLinesNew.Add(myLoadsNew)
                        myLoadsNew = New myLoads
                        myLoadsNew.LoadCaseUID = LLines(i).LoadCaseUID
                        myLoadsNew.LoadGroupID = LLines(i).LoadGroupID
                        myLoadsNew.ELoadIntensity = LLines(i).ELoadIntensity
                        myLoadsNew.SLoadIntensity = LLines(i).SLoadIntensity
                        myLoadsNew.ENode = LLines(i).ENode
                        myLoadsNew.SNode = LLines(i).SNode
                        LTot = Math.Sqrt((myLoadsNew.ENode.z - myLoadsNew.SNode.z) ^ 2 + (myLoadsNew.ENode.x - myLoadsNew.SNode.x) ^ 2 + (myLoadsNew.ENode.y - myLoadsNew.SNode.y) ^ 2)
                        LoadTot = (LLines(i).SLoadIntensity + LLines(i).ELoadIntensity) / 2 * LTot
                        myLoadsNew.SLoadIntensity = LoadTot / LTot
                        myLoadsNew.ELoadIntensity = LoadTot / LTot
                        LLines.RemoveAt(i) : i -= 1
                    Else
                        ' The two ends meet, so the group end moves to the candidate's start, its
                        ' far end.
                        myLoadsNew.ENode.x = myLoads.SNode.x
                        myLoadsNew.ENode.y = myLoads.SNode.y
                        bRemoveLoad = True
                    End If
                End If
24:             If bRemoveLoad Then
                    ' Resultants and lengths are summed, so total load is kept. Example: a group
                    ' from 0 to 2 at 4 (LoadTot 8, LTot 2) plus a load from (2,0) to (3,0) at 2
                    ' and 2 (resultant 2, length 1) gives LoadTot 10 and LTot 3, so both ends
                    ' become 10/3 ≈ 3.33.
                    LoadTot += LoadTotNew
                    LTot += LTotNew
                    myLoadsNew.SLoadIntensity = LoadTot / LTot
                    myLoadsNew.ELoadIntensity = LoadTot / LTot
240:                LLines.RemoveAt(i)
241:                i -= 1
                End If
25:             i += 1
26:         Loop
27:         LLinesNew.Add(myLoadsNew)
        Loop
        ' Each group is added once, either when a sign change closes it or when its scan finishes,
        ' and the outer loop ends only when LLines is empty.
        Return LLinesNew

' On error, the groups finished so far are returned, and the group in progress is not added.
' LLines keeps the loads not yet removed.
error_handler:
        MsgBox(Err.Source + vbNewLine + Erl.ToString + vbNewLine + Err.Description)
        Return LLinesNew
    End Function

    Private Sub frm3Dto2D_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a user close without an OK or select result counts as a cancel. Other close reasons,
        ' OK closes and closes for a selection keep the COM references.
        If e.CloseReason = CloseReason.UserClosing And UserResult <> eUserResult.eurOk And UserResult <> eUserResult.eurSelect Then
            ' The cancel result is set first, then the COM references are cleared before the
            ' reader is stopped.
            UserResult = eUserResult.eurCancel
            DisconnectAxisVMVariables()
            If bwReadInfo IsNot Nothing Then
                If bwReadInfo.IsBusy Then
                    ' CancelAsync only raises a cancellation request; the worker stops when its
                    ' own code checks CancellationPending.
                    bwReadInfo.CancelAsync()
                End If
                ' The reference is cleared even if the worker is still finishing, so later code in
                ' this form that uses bwReadInfo must check for Nothing.
                bwReadInfo = Nothing
            End If
        End If
    End Sub

    Private Sub frm3Dto2D_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The shared theme is applied before the form is first shown.
        Welravik.Apps.Core.UIHelper.ApplyTheme(Me)
    End Sub

    ''' <summary>
    ''' The steps depend on their order. The worker flags must be set before RunWorkerAsync.
    ''' connectAxisVMVariables fills AxModel and AxApp, which the lines below use. The read starts
    ''' only after the update and license checks pass, and either check returns early after closing
    ''' the form.
    ''' </summary>
    Public Sub Setup()
        bwReadInfo.WorkerSupportsCancellation = True
        bwReadInfo.WorkerReportsProgress = True
        connectAxisVMVariables()
        ' This is the folder of the open model with a trailing backslash, so file names can be
        ' appended directly.
        tbDirectory.Text = System.IO.Path.GetDirectoryName(AxModel.FileName) & "\"

        testLizenz()

        Dim _modulinfo As New ModulInfo() With {.ModulName = Modul, .InstallierteVersion = New VersionInfo(Version, SubVersion, Release)}
        Dim _directory As String = System.IO.Path.GetDirectoryName(AxApp.FullExePath)
        ' The first two characters of the AxisVM version string are passed through CInt as the
        ' major version, and CInt throws if they are not numeric.
        Dim _smajor As String = AxApp.Version.Substring(0, 2)

        ' Because of AndAlso, RunUpdateCheck runs only when CheckOnStart allows it for the Plugins
        ' folder. A result of urUpdate closes the form. The Regex keeps only the letters and
        ' spaces of ResourceEnding.
        If WelravikUpdater.CheckOnStart(_directory & "\Plugins\") AndAlso WelravikUpdater.RunUpdateCheck(New List(Of ModulInfo) From {_modulinfo},
                                                                                                       CInt(_smajor),
                                                                                                       Lizenznehmer,
                                                                                                       Dongle,
                                                                                                       _directory & "\Plugins\",
                                                                                                       True,
                                                                                                       Regex.Replace(ResourceEnding, "[^a-zA-Z ]", "")) = EUpdaterResult.urUpdate Then
            Close()
            Return
        End If

        ' Without a license, the demo dialog is shown modally, DemoVersion is set and the form
        ' closes, so the background read never starts.
        If Not LicenseOK Then
            Dim frm As New frmDemoLink
            DemoVersion = True
            frm.ShowDialog()
            frm.Dispose()
            Me.Close()
            Return
        End If

        ' Everything is cleared and domains are selected through SelectAllOthers, and a nonzero
        ' SelCount shows the str_Schrage_Bereiche_Rampen message. The final clear leaves nothing
        ' selected when the read starts. Refresh follows each change.
        AxModel.SelectAll(ELongBoolean.lbFalse)
        AxModel.Refresh()
        AxDomains.SelectAllOthers(ELongBoolean.lbTrue)
        AxModel.Refresh()
        If AxDomains.SelCount > 0 Then MsgBox(Resources.ResourceManager.GetString("str_Schrage_Bereiche_Rampen" & ResourceEnding))
        AxModel.SelectAll(ELongBoolean.lbFalse)
        AxModel.Refresh()

        ' The current style is kept in pbStyle before the bar switches to Continuous for the read.
        pbStyle = ProgressBar1.Style
        ProgressBar1.Style = ProgressBarStyle.Continuous
        bwReadInfo.RunWorkerAsync()
    End Sub

    Public Sub DisconnectAxisVMVariables()
        ' AxApp is made visible and its close flags are set, so dropping the last reference
        ' neither closes AxisVM nor asks to save or close.
        If Not AxApp Is Nothing Then
            AxApp.Visible = ELongBoolean.lbTrue
            AxApp.ApplicationClose = EApplicationClose.acEnableNoWarning
            AxApp.AskCloseOnLastReleased = ELongBoolean.lbFalse
            AxApp.AskSaveOnLastReleased = ELongBoolean.lbFalse
            AxApp.CloseOnLastReleased = ELongBoolean.lbFalse
        End If

        If AllAxMembers IsNot Nothing Then
            For Each AxMember In AllAxMembers.Values
                AxMember = Nothing
            Next
        End If

        If AllAxDomains IsNot Nothing Then
            For Each AxDomain In AllAxDomains.Values
                AxDomain = Nothing
            Next
        End If

        If AllUsedAxLines IsNot Nothing Then
            For Each AxLine In AllUsedAxLines.Values
                AxLine = Nothing
            Next
        End If

        ' The cached collections are cleared before AxModel, AxModels and AxApp, the objects they
        ' were read from.
        AxLines = Nothing
        AxLoads = Nothing
        AxLoadCases = Nothing
        AxLoadGroups = Nothing
        AxNodes = Nothing
        AxSettings = Nothing
        AxCrossSections = Nothing
        AxMaterials = Nothing
        AxNodalSupports = Nothing
        AxLineSupports = Nothing
        AxSections = Nothing
        AxObjectCreator = Nothing
        AxForces = Nothing
        AxResults = Nothing
        AxSurfaces = Nothing
        AxDomains = Nothing
        AxMembers = Nothing
        AxEdgeConnections = Nothing
        AxCatalog = Nothing
        AxModel = Nothing
        AxModels = Nothing
        If Not AxApp Is Nothing Then AxApp = Nothing
    End Sub

    Public Sub connectAxisVMVariables()
        ' A new COM application is created only when none is held. The empty While loop spins
        ' until AxisVM reports Loaded.
        If AxApp Is Nothing Then
            AxApp = New AxisVM.AxisVMApplicationClass

            While AxApp.Loaded = ELongBoolean.lbFalse
                ' wait until loaded
            End While
        End If

        AxApp.Visible = ELongBoolean.lbTrue
        ' Library version 8.6 or newer is required. For example, 7.x or 8.5 shows the message and
        ' closes the form, while 8.6 or 9.0 passes.
        If AxApp.LibraryMajorVersion < 8 Then
            MsgBox(Resources.ResourceManager.GetString("str_COM_Server_Version" & ResourceEnding))
            Me.Close()
        ElseIf AxApp.LibraryMajorVersion = 8 Then
            If AxApp.LibraryMinorVersion < 6 Then
                MsgBox(Resources.ResourceManager.GetString("str_COM_Server_Version" & ResourceEnding))
                Me.Close()
            End If
        End If

        ' Everything is cached from the first model, Item(1), and from AxApp, and
        ' DisconnectAxisVMVariables clears this same set.
        AxModels = AxApp.Models
        AxModel = AxModels.Item(1)
        AxCatalog = AxApp.Catalog
        AxLines = AxModel.Lines
        AxLoads = AxModel.Loads
        AxLoadCases = AxModel.LoadCases
        AxLoadGroups = AxModel.LoadGroups
        AxNodes = AxModel.Nodes
        AxSettings = AxModel.Settings
        AxCrossSections = AxModel.CrossSections
        AxMaterials = AxModel.Materials
        AxNodalSupports = AxModel.NodalSupports
        AxLineSupports = AxModel.LineSupports
        AxEdgeConnections = AxModel.EdgeConnections
        AxSections = AxModel.Sections
        AxObjectCreator = AxApp.ObjectCreator
        AxResults = AxModel.Results
        AxForces = AxResults.Forces
        AxSurfaces = AxModel.Surfaces
        AxDomains = AxModel.Domains
        AxMembers = AxModel.Members
        ' AxisVM's language picks the cbSprache index: German 0, French 1, English 2, Hungarian 5,
        ' and any other language 2. The indices depend on the item order of the box.
        If AxSettings.ProgramLanguage = ELanguage.lngGerman Then
            cbSprache.SelectedIndex = 0
        ElseIf AxSettings.ProgramLanguage = ELanguage.lngEnglish Then
            cbSprache.SelectedIndex = 2
        ElseIf AxSettings.ProgramLanguage = ELanguage.lngFrench Then
            cbSprache.SelectedIndex = 1
        ElseIf AxSettings.ProgramLanguage = ELanguage.lngHungarian Then
            cbSprache.SelectedIndex = 5
        Else
            cbSprache.SelectedIndex = 2
        End If
    End Sub

#End Region

End Class
