' Reads the AxisVM model's nodes, members and domains into shared concurrent dictionaries, either
' serially or in parallel on the bwReadInfo background worker. It also answers reverse lookups
' from a line UID to its member and from a surface UID to its domain. SetAxisVMelementIndexes must
' run before those lookups, because it resets the caches and rebuilds the member-to-lines and
' domain-to-surfaces maps they search. The remaining handlers drive the form: progress reporting,
' the load-distribution picture and options, language texts, and writing DomainsToExport as
' concatenated JSON and comparing two such files.
Imports AxisVM
Imports System.IO
Imports System.Data.SqlTypes
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports Welravik.Apps.Core
Imports System.Diagnostics
Imports System.Collections.Concurrent

Partial Public Class frm3Dto2D
    Inherits System.Windows.Forms.Form


    'SurfaceUIDs of domains

    'Lines of members

    'dictionaries to store used members and domains

    'dictionary to store only the lines of used members

    Private Function MemberUIDofLineUID(ByVal aLineUID As Integer) As Integer
        Dim SelectedMemberUID As Integer
        Dim MemberUIDs As IEnumerable(Of KeyValuePair(Of Integer, List(Of Integer)))
        ' Scans every member's line list, so the cost grows with the total number of lines. A line
        ' listed under two members raises an exception instead of one member being chosen.
        MemberUIDs = LineUIDsOfMembers.Where(Function(LineUIDs) (LineUIDs.Value.IndexOf(aLineUID) >= 0))

        Select Case MemberUIDs.Count
            Case 0
                ' 0 means no member in LineUIDsOfMembers lists the line. AddMemberLineUIDs never
                ' stores members that have no lines.
                SelectedMemberUID = 0
            Case 1
                For Each Member In MemberUIDs
                    SelectedMemberUID = Member.Key
                Next
            Case Is > 1
                Throw New Exception("Several AxisVM members found !")
        End Select
        Return SelectedMemberUID
    End Function
    Private Function DomainUIDofSurfaceUID(ByVal aSurfaceUID As Integer) As Integer
        Dim SelectedDomainUID As Integer
        Dim DomainUIDs As IEnumerable(Of KeyValuePair(Of Integer, List(Of Integer)))
        DomainUIDs = SurfaceUIDsOfDomains.Where(Function(SurfaceUIDs) (SurfaceUIDs.Value.IndexOf(aSurfaceUID) >= 0))

        ' There is no Case 0, so an unmatched surface returns Integer's default of 0, as
        ' MemberUIDofLineUID does.
        Select Case DomainUIDs.Count
            Case 1
                For Each Domain In DomainUIDs
                    SelectedDomainUID = Domain.Key
                Next
            Case Is > 1
                Throw New Exception("Several AxisVM domains found !")
        End Select
        Return SelectedDomainUID
    End Function

    Private Sub ReadInfoMT(ByVal e As DoWorkEventArgs)
        ' Must run first: it replaces the shared dictionaries and rebuilds both lookup maps before
        ' any node is read.
        SetAxisVMelementIndexes()

        Dim NodeList As New List(Of Integer)


        Dim NoOfNodes As Integer = AxNodes.Count
        For NodeID = 1 To NoOfNodes
            ' Stops collecting node ids as soon as NeedsSaving reports -1. Nodes after that point
            ' are neither read serially nor queued for the parallel pass.
            If AxModel.NeedsSaving = -1 Then Exit For
            NodeList.Add(NodeID)
            ' Without worker event args each node is read here on the calling thread, one at a
            ' time. With them this loop only gathers ids, and Parallel.ForEach reads them
            ' afterwards.
            If IsNothing(e) Then ReadInfoOfNode(NodeID, e)

        Next

        'MultiThreading
        If Not IsNothing(e) Then Parallel.ForEach(NodeList, Sub(NodeID) ReadInfoOfNode(NodeID, e))

    End Sub

    Private Sub SetAxisVMelementIndexes()
        ListofNodes = New ConcurrentDictionary(Of Integer, myNode)
        AllAxMembers = New ConcurrentDictionary(Of Integer, AxisVMMember)
        AllAxDomains = New ConcurrentDictionary(Of Integer, AxisVMDomain)
        AllUsedAxLines = New ConcurrentDictionary(Of Integer, AxisVMLine)
        SurfaceUIDsOfDomains = GetDomainsSurfaceUIDs()
        LineUIDsOfMembers = GetMembersLineUIDs()
    End Sub

    ''' <summary>
    ''' Serial variant that builds and returns a fresh ListofNodes with one myNode per model node.
    ''' When cancelled it exits early and returns Nothing.
    ''' </summary>
    Private Function ReadInfo(ByVal e As DoWorkEventArgs) As ConcurrentDictionary(Of Integer, myNode)
        Dim result As Integer

        ListofNodes = New ConcurrentDictionary(Of Integer, myNode)
        Dim node As myNode
        Dim Coord As RPoint3d
        Dim ConnectedSurfaces As Array
        Dim ConnectedLines As Array

        Dim MemberUID As Integer, DomainUID As Integer

        Dim NoOfNodes As Integer = AxNodes.Count
        For NodeIndex = 1 To NoOfNodes
            node = New myNode()
            node.NodeUID = AxNodes.get_UID(NodeIndex)

            AxNodes.GetNodeCoord(NodeIndex, Coord)
            node.NodeX = Coord.x
            node.NodeY = Coord.y
            node.NodeZ = Coord.z


            ConnectedSurfaces = Nothing
            ConnectedLines = Nothing
            ' The UID is mapped back to an index before connections are queried.
            ' GetConnectedSurfaces and GetConnectedLines fill the arrays passed by reference.
            Dim NodeIndexOfNodeUID As Long = AxNodes.get_IndexOfUID(node.NodeUID)
            result = AxNodes.GetConnectedSurfaces(NodeIndexOfNodeUID, ConnectedSurfaces)

            result = AxNodes.GetConnectedLines(NodeIndexOfNodeUID, ConnectedLines)


            node.ConMembersUIDS = New List(Of Integer)
            node.ConDomainsUIDs = New List(Of Integer)
            ' Domain and member gathering and the progress step run only when the node reports
            ' connected surfaces. The node is added to ListofNodes either way.
            If Not ConnectedSurfaces Is Nothing Then

                Dim AxSurface As AxisVMSurface
                Dim AxLine As AxisVMLine

                ' The loops start at 1, so the arrays are treated as 1-based. Each surface's
                ' DomainId becomes a domain UID, and duplicates are skipped because several
                ' surfaces can share a domain.
                For SurfaceIndex = 1 To UBound(ConnectedSurfaces)
                    AxSurface = AxSurfaces(ConnectedSurfaces(SurfaceIndex))
                    Dim DomainID As Integer = AxSurface.DomainId
                    DomainUID = AxDomains.get_UID(DomainID)
                    If Not node.ConDomainsUIDs.Contains(DomainUID) Then node.ConDomainsUIDs.Add(DomainUID)
                    AxSurface = Nothing
                Next
                For LineIndex = 1 To UBound(ConnectedLines)
                    AxLine = AxLines(ConnectedLines(LineIndex))
                    MemberUID = AxMembers.get_UID(AxLine.MemberID)
                    ' Lines without a positive member UID are not recorded, and each member UID is
                    ' stored once per node.
                    If MemberUID > 0 Then
                        If Not node.ConMembersUIDS.Contains(MemberUID) Then node.ConMembersUIDS.Add(MemberUID)
                    End If
                    AxLine = Nothing
                Next
                ' Example: node 50 of 200 gives 50 / 200 * 100 = 25. CInt rounds, so node 1 of 3
                ' gives 33.
                Dim ProgBarPerc As Integer = CInt(NodeIndex / AxNodes.Count * 100)
                ' Without worker args the bar is updated directly. With them, a pending cancel is
                ' honoured first, and progress goes through ReportProgress, which raises
                ' ProgressChanged on the thread that started the worker.
                If IsNothing(e) Then
                    UpdateProgessBar(ProgBarPerc)
                    ProgressBar1.PerformStep()
                Else
                    If bwReadInfo.WorkerSupportsCancellation And bwReadInfo.CancellationPending Then
                        e.Cancel = True
                        Exit Function
                    End If
                    bwReadInfo.ReportProgress(ProgBarPerc)
                End If
            End If
            ' TryAdd keeps the first node stored for a UID and ignores a later one.
            ListofNodes.TryAdd(node.NodeUID, node)
        Next
        Return ListofNodes


    End Function
    ''' <summary>
    ''' Runs on the worker thread. SW is started here and stopped in RunWorkerCompleted, so the
    ''' timing covers the whole read.
    ''' </summary>
    Private Sub bwReadInfo_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwReadInfo.DoWork

        'Read
        SW.Start()
        ReadInfoMT(e)

    End Sub
    Private Sub bwReadInfo_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bwReadInfo.ProgressChanged
        UpdateProgessBar(e.ProgressPercentage)
    End Sub

    Private Sub UpdateProgessBar(ProgressBarPercentage As Integer)
        ProgressBar1.Value = ProgressBarPercentage
    End Sub

    Private Sub bwReadInfo_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwReadInfo.RunWorkerCompleted
        ' Set only when the worker finished without being cancelled or failing.
        ReadNodes = (e.Error Is Nothing AndAlso Not e.Cancelled)
        If e.Error IsNot Nothing Then MsgBox(e.Error.ToString)
        ' Puts the bar back to the style held in pbStyle.
        ProgressBar1.Style = pbStyle
        SW.Stop()
        Dim ts As TimeSpan = SW.Elapsed

        ' Example: 1 h 2 min 5 s formats as 01:02:05. Whole days are not part of the text.
        Dim elapsedTime = String.Format("{0:00}:{1:00}:{2:00}", ts.Hours, ts.Minutes, ts.Seconds)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs)
        ProgressBar1.PerformStep()
    End Sub

    Private Sub rbDetailed_CheckedChanged(sender As Object, e As EventArgs) Handles rbUserDef.CheckedChanged, rbMeshSize.CheckedChanged, rbTotalLenght.CheckedChanged, rbPosNeg.CheckedChanged, rbTotal.CheckedChanged, rbDurchschnitt.CheckedChanged, rbDetailed.CheckedChanged
        ' One handler serves all seven radio buttons. rbDetailed selects the exact picture.
        ' Otherwise total length, mesh size or neither selects the Mittelwert, Netz or Teilung
        ' picture, and rbTotal chooses the plain name over the one ending in an underscore.
        ' Example: rbMeshSize with rbPosNeg shows TELTEREL_Netz_.
        If rbDetailed.Checked Then
            pbVerteilung.Image = My.Resources.TELTEREL_exakt
        Else
            If rbTotalLenght.Checked Then
                If rbTotal.Checked Then
                    pbVerteilung.Image = My.Resources.TELTEREL_Mittelwert
                Else
                    pbVerteilung.Image = My.Resources.TELTEREL_Mittelwert_
                End If
            ElseIf rbMeshSize.Checked Then
                If rbTotal.Checked Then
                    pbVerteilung.Image = My.Resources.TELTEREL_Netz
                Else
                    pbVerteilung.Image = My.Resources.TELTEREL_Netz_
                End If
            Else
                If rbTotal.Checked Then
                    pbVerteilung.Image = My.Resources.TELTEREL_Teilung
                Else
                    pbVerteilung.Image = My.Resources.TELTEREL_Teilung_
                End If
            End If
        End If

        ' The text box and both group boxes follow their radio buttons on every change, whichever
        ' button raised the event.
        tbUserDef.Visible = rbUserDef.Checked
        gbKonstant.Visible = rbDurchschnitt.Checked
        gbWandsegment.Visible = rbDurchschnitt.Checked

    End Sub

    Private Sub frm3Dto2D_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' eurAfterSelect resumes via ContinueAfterSelection once the form is visible, eurNothing
        ' becomes eurOK, and any other value is left as it is.
        If UserResult = eUserResult.eurAfterSelect Then
            ContinueAfterSelection()
        ElseIf UserResult = eUserResult.eurNothing Then
            UserResult = eUserResult.eurOK
        End If
    End Sub

    Private Sub btnSaveData_Click(sender As Object, e As EventArgs) Handles btnSaveData.Click
        Try
            SaveDomainsToExportToJSON()


        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub SaveDomainsToExportToJSON()
        Dim JsonString As String
        Dim JsonToSave As String = ""


        ' The name is relative, so the file lands in the current working directory, and
        ' WriteAllText overwrites an existing file.
        Dim JsonFileName = String.Concat(SavedModelName, "_new_export", ".json")
        For Each item In DomainsToExport
            ' Each item is serialized on its own and appended with no separator, which gives the
            ' "{...}{...}" layout that CompareAtjsonLevel reads back.
            JsonString = JsonConvert.SerializeObject(item, Formatting.Indented)
            JsonToSave = JsonToSave + JsonString
        Next item

        ' An empty DomainsToExport writes no file and only shows a message.
        If DomainsToExport.Count > 0 Then
            System.IO.File.WriteAllText(JsonFileName, JsonToSave)
            MsgBox(String.Format("DomainsToExport saved to {0} ", JsonFileName))
        Else
            MsgBox("DomainsToExport is empty !")
        End If
    End Sub

    Private Sub btnCompare_Click(sender As Object, e As EventArgs) Handles btnCompare.Click
        Try
            CompareAtjsonLevel()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub CompareAtjsonLevel()
        Dim openFileDialog As OpenFileDialog

        openFileDialog = New OpenFileDialog()
        openFileDialog.InitialDirectory = tbDirectory.Text
        openFileDialog.Title = "Select JSON file"
        openFileDialog.Filter = "JSON files (*.json)|*.json"

        openFileDialog.Multiselect = True
        If openFileDialog.ShowDialog() = DialogResult.OK Then
            Dim Jsons As String()
            Jsons = openFileDialog.FileNames
            ' Only an exact pair is compared. Selecting one file or three does nothing.
            If Jsons.Count = 2 Then
                Dim ComparedFiles = Path.GetFileName(Jsons(0)) + " & " + Path.GetFileName(Jsons(1))

                Dim jsonString1 As String = File.ReadAllText(Jsons(0))
                Dim jsonString2 As String = File.ReadAllText(Jsons(1))


                Dim settings As New JsonSerializerSettings()

                settings.Formatting = Formatting.Indented

                ' A saved file holds the domains one after another ("{...}{...}"), so each is read in
                ' turn as a MyDomain.
                Dim obj1 As New List(Of MyDomain)
                Dim obj2 As New List(Of MyDomain)
                Dim serializer As JsonSerializer = JsonSerializer.Create(settings)
                For Each pair In {Tuple.Create(jsonString1, obj1), Tuple.Create(jsonString2, obj2)}
                    Using reader As New JsonTextReader(New StringReader(pair.Item1)) With {.SupportMultipleContent = True}
                        ' Read moves to the next top-level object's start token and Deserialize
                        ' consumes that whole object, so each pass adds one MyDomain until the
                        ' text ends.
                        While reader.Read()
                            pair.Item2.Add(serializer.Deserialize(Of MyDomain)(reader))
                        End While
                    End Using
                Next

                ' Each list keeps the order of the objects in its file. The verdict comes entirely
                ' from CompareMyDomainLists.
                Dim areEqual As Boolean = CompareMyDomainLists(obj1, obj2)

                'Print the comparison result
                If areEqual Then
                    MsgBox(String.Format("{0} are equal !", ComparedFiles))
                Else
                    MsgBox(String.Format("{0} are NOT equal !", ComparedFiles))
                End If
            End If
        End If
    End Sub

    Private Sub cbExportLoads_CheckedChanged(sender As Object, e As EventArgs) Handles cbExportLoads.CheckedChanged
        ' The load-distribution options and their picture are usable only while exporting loads is
        ' ticked.
        gbLoadDistr.Enabled = cbExportLoads.Checked
        pbVerteilung.Visible = cbExportLoads.Checked
    End Sub

    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged
        ' Index 2, any index above 6 and no selection (-1) all fall through to English.
        If cbSprache.SelectedIndex = 0 Then
            ResourceEnding = "_DE"
        ElseIf cbSprache.SelectedIndex = 1 Then
            ResourceEnding = "_FR"
        ElseIf cbSprache.SelectedIndex = 3 Then
            ResourceEnding = "_CZ"
        ElseIf cbSprache.SelectedIndex = 4 Then
            ResourceEnding = "_SK"
        ElseIf cbSprache.SelectedIndex = 5 Then
            ResourceEnding = "_HU"
        ElseIf cbSprache.SelectedIndex = 6 Then
            ResourceEnding = "_PL"
        Else
            ResourceEnding = "_EN"
        End If

        ' The texts are reloaded at once, so the form switches language without reopening.
        LoadTexts()
    End Sub

    Public Sub LoadTexts()
        Me.Text = Modul

        ' Each key is a base name plus ResourceEnding, e.g. str_Total_FR for index 1. GetString
        ' returns Nothing for a missing key, which leaves that caption empty.
        gbOrdner.Text = My.Resources.ResourceManager.GetString("str_Ordner_fur_exportierte_Modelle" + ResourceEnding)
        cbOpenFolder.Text = My.Resources.ResourceManager.GetString("str_Ordner_nach_dem_Exportieren_offnen" + ResourceEnding)
        cbAutomaticNames.Text = My.Resources.ResourceManager.GetString("str_Automatisch_generierten_Namen" + ResourceEnding)
        gbSettings.Text = My.Resources.ResourceManager.GetString("str_Exporteinstellungen" + ResourceEnding)
        cbGroup.Text = My.Resources.ResourceManager.GetString("str_Decken_in_der_gleichen_Hohe" + ResourceEnding)
        cbExportLoads.Text = My.Resources.ResourceManager.GetString("str_Lasten_aus_oberen_Geschossen" + ResourceEnding)

        gbLoadDistr.Text = My.Resources.ResourceManager.GetString("str_Lastverteilung" + ResourceEnding)
        rbDetailed.Text = My.Resources.ResourceManager.GetString("str_Genaue_Verteilung" + ResourceEnding)
        rbDurchschnitt.Text = My.Resources.ResourceManager.GetString("str_Konstante_Verteilung" + ResourceEnding)
        gbWandsegment.Text = My.Resources.ResourceManager.GetString("str_Wandsegment" + ResourceEnding)
        rbTotalLenght.Text = My.Resources.ResourceManager.GetString("str_Ganze_Lange" + ResourceEnding)
        rbMeshSize.Text = My.Resources.ResourceManager.GetString("str_Netzgrosse" + ResourceEnding)
        rbUserDef.Text = My.Resources.ResourceManager.GetString("str_Benutzerdefiniert" + ResourceEnding)
        rbTotal.Text = My.Resources.ResourceManager.GetString("str_Total" + ResourceEnding)
        rbPosNeg.Text = My.Resources.ResourceManager.GetString("str_Positiv_Negativ" + ResourceEnding)
        btnExport.Text = My.Resources.ResourceManager.GetString("str_Exportieren" + ResourceEnding)

        cbNewLoadCases.Text = My.Resources.ResourceManager.GetString("cbNewLoadCases_Text" + ResourceEnding)

    End Sub

    Private Sub frm3Dto2D_Closed(sender As Object, e As EventArgs) Handles Me.Closed

    End Sub
    Private Sub frm3Dto2D_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        Process.Start(AppsResourceManager.GetSupportLink())
    End Sub

    Private Sub AddDomainSurfaceUIDs(aDomainUID As Integer, aDomainsList As ConcurrentDictionary(Of Integer, List(Of Integer)))
        Dim AxDomain As AxisVMDomain
        Dim SurfaceIds As Array = Nothing
        ' The caller's UID is turned into an index to fetch the domain. The domain's own UID then
        ' keys both dictionaries.
        Dim DomainIndex As Integer = AxDomains.get_IndexOfUID(aDomainUID)
        AxDomain = AxDomains(DomainIndex)
        Dim DomainUID As Integer = AxDomain.UID
        AllAxDomains.TryAdd(DomainUID, AxDomain)
        ' Surfaces come only from an existing mesh. An unmeshed domain still gets an entry with an
        ' empty list, so DomainUIDofSurfaceUID never matches it.
        If AxDomain.MeshExists = ELongBoolean.lbTrue Then SurfaceIds = AxDomain.MeshSurfaceIds
        Dim SurfaceIndexes As New List(Of Integer)
        Dim SurfaceUIDs As New List(Of Integer)
        If SurfaceIds IsNot Nothing Then
            ' OfType(Of Integer) keeps only the Integer elements of the untyped array. Each
            ' surface index is then converted to its UID.
            SurfaceIndexes = SurfaceIds.OfType(Of Integer)().ToList()
            For Each SurfaceIndex In SurfaceIndexes
                SurfaceUIDs.Add(AxSurfaces.get_UID(SurfaceIndex))
            Next
        End If
        ' TryAdd leaves an existing entry for the same domain untouched.
        aDomainsList.TryAdd(DomainUID, SurfaceUIDs)
    End Sub

    Private Sub AddMemberLineUIDs(aMemberUID As Integer, aLinesList As ConcurrentDictionary(Of Integer, List(Of Integer)))
        Dim AxMember As AxisVMMember
        Dim LineIds As Array = Nothing
        Dim NoOfLines As Integer
        Dim MemberUID As Integer = aMemberUID
        Dim MemberIndex As Integer = AxMembers.get_IndexOfUID(MemberUID)
        AxMember = AxMembers(MemberIndex)
        AllAxMembers.TryAdd(MemberUID, AxMember)
        ' GetLines fills LineIds by reference and returns how many lines it found.
        NoOfLines = AxMember.GetLines(LineIds)
        Dim LineIndexes As List(Of Integer), LineUIDs As List(Of Integer)
        ' A member with no lines is cached in AllAxMembers but gets no entry in aLinesList, so
        ' MemberUIDofLineUID can never return it.
        If NoOfLines > 0 Then
            LineIndexes = New List(Of Integer)
            LineUIDs = New List(Of Integer)
            LineIndexes = LineIds.OfType(Of Integer)().ToList()
            For Each LineIndex In LineIndexes
                LineUIDs.Add(AxLines.get_UID(LineIndex))
            Next
            aLinesList.TryAdd(MemberUID, LineUIDs)
        End If
    End Sub

End Class
