' Exports each selected floor slab of the open AxisVM model, with the walls connected to it, as a
' separate model file, one file per slab or per slab level. ContinueAfterSelection reads the
' selected slabs, prepares a MyDomain for each, and reads their connected walls and section
' results. It then groups them by level and, for each group, reloads the original model and saves
' it under a new name. It trims each copy to the group's domains, their nodes at that level and
' the non-seismic load cases. Cancelling or any runtime error goes to one error handler, which
' uses CloseApp to restore the original model.
Imports AxisVM
Imports System.ComponentModel
Imports System.Collections.Concurrent
Imports Newtonsoft.Json

Partial Public Class frm3Dto2D
    Inherits System.Windows.Forms.Form

    Public Sub ContinueAfterSelection()
        ' Any runtime error jumps to ErrorHandler, where Err.Erl reports the last numeric label
        ' passed, such as 9, 101 or 24, to locate the failing stage.
        On Error GoTo ErrorHandler

9:
        ' GetSelectedSlabIds fills this array, and the code expects Nothing or an empty array when
        ' no slab is selected.
        Dim DomainSelected As Array
10:
        AxDomains.GetSelectedSlabIds(DomainSelected)
        UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Reading_selected_domains" & ResourceEnding))
        ' Nothing and an empty array are handled the same way: the form closes with UserResult set
        ' to eurSelect, unlike eurOK on success or eurCancel from CloseApp.
        If DomainSelected Is Nothing Then
            MsgBox(My.Resources.ResourceManager.GetString("str_no_slab_selected" & ResourceEnding))
            UserResult = eUserResult.eurSelect
            Me.Close()
            Exit Sub
        ElseIf DomainSelected.Length = 0 Then
            MsgBox(My.Resources.ResourceManager.GetString("str_no_slab_selected" & ResourceEnding))
            UserResult = eUserResult.eurSelect
            Me.Close()
            Exit Sub
        End If


        Dim SW As New Stopwatch
        Dim bolInUpdate As Boolean
        Dim OriginalModelName As String = System.IO.Path.GetFileNameWithoutExtension(AxModel.FileName)
        'started the timer
        SW.Reset()
        SW.Start()

        ' From here on, each loop pumps messages with DoEvents and polls BolCancelClicked, jumping
        ' to ErrorHandler as soon as it is set.
        btnExport.Text = My.Resources.ResourceManager.GetString("str_Abbrechen" & ResourceEnding)
        BolAllowStop = True
        Application.DoEvents()
        ChecksList = New List(Of MyChecks)
        ProgressBar1.Visible = True
        lblProgress.Visible = True


        UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Starting_export" & ResourceEnding))
        Cursor = Cursors.WaitCursor

        ' The first wait lets any running bwReadInfo pass finish. The worker is restarted only
        ' when the model reports unsaved changes, and the second wait keeps the later steps from
        ' starting while it runs.
        Do While bwReadInfo.IsBusy
            Application.DoEvents()
        Loop


        If AxModel.NeedsSaving = ELongBoolean.lbTrue Then bwReadInfo.RunWorkerAsync()


        Do While bwReadInfo.IsBusy
            Application.DoEvents()
        Loop


        ' read information for each selected domains and to walls below the slabs


101:

        ' Indices run from 1 to UBound. Only positive ids are prepared, and a Nothing result from
        ' PrepareDomain is dropped, so DomainsToExport can hold fewer entries than were selected.
        For intSelectedDomains = 1 To UBound(DomainSelected)
            Application.DoEvents()
            If BolCancelClicked Then GoTo ErrorHandler
102:
            UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Preparing_Domain" & ResourceEnding) & " " & AxDomains.get_UID(DomainSelected(intSelectedDomains)))
            If DomainSelected(intSelectedDomains) > 0 Then
103:
                Dim newDomain As MyDomain = PrepareDomain(AxDomains.get_UID(DomainSelected(intSelectedDomains)))
                If Not IsNothing(newDomain) Then DomainsToExport.Add(newDomain)
            End If
        Next



        ' collect what walls and domains are connected
11:
        ' bolInUpdate records that this BeginUpdate is open, so ErrorHandler can close it if a
        ' cancel or an error happens during the wall pass.
        AxModel.BeginUpdate()
        bolInUpdate = True
12:
        For Each S As MyDomain In DomainsToExport
            Application.DoEvents()
            If BolCancelClicked Then GoTo ErrorHandler
            UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Reading_Wall_connected_to_Domain" & ResourceEnding) & " " & S.DomainUID)

            For Each w As myConnectedWallAbove In S.WallsAsLoad
                WallOfAxSection(w)

            Next

        Next
        AxModel.EndUpdate()
        bolInUpdate = False

        ' read information for domains to convert in loads

        UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Reading_wall_information_for_load" & ResourceEnding))

13:
        For Each S As MyDomain In DomainsToExport
            Application.DoEvents()
            If BolCancelClicked Then GoTo ErrorHandler
            UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Reading_Domain" & ResourceEnding) & " " & S.DomainUID)
            ReadAxSectionResults(S)
        Next

        ' Clears the selection so that the selections made in the per-group steps start from a
        ' known state.
        AxModel.SelectAll(ELongBoolean.lbFalse)
        AxModel.Refresh()


        'start of loop on each level
        AxApp.EnableMainForm()

        'here we create the list of domains that will have the same level 
        Dim LevelToLoad As New List(Of myGroupedDomains)
        If cbGroup.Checked Then

            For intListOfDomains = 0 To DomainsToExport.Count - 1
                Application.DoEvents()
                If BolCancelClicked Then GoTo ErrorHandler

                ' FindLevel reads the shared ZToFind field, so it must be set before Find. For
                ' example, domains at Z 3.0, 3.0 and 6.0 give two groups holding the indices [0,
                ' 1] and [2].
                ZToFind = DomainsToExport(intListOfDomains).LevelZ
                Dim myGroup As myGroupedDomains = LevelToLoad.Find(AddressOf FindLevel)
                If myGroup Is Nothing Then
                    myGroup = New myGroupedDomains
                    myGroup.DomainsExpIds = New List(Of Integer)
                    myGroup.DomainsExpIds.Add(intListOfDomains)
                    myGroup.Level = ZToFind
                    LevelToLoad.Add(myGroup)
                Else
                    myGroup.DomainsExpIds.Add(intListOfDomains)
                End If
            Next
        Else ' we do one file per domain
            ' Without grouping, each domain gets its own group, and so its own output file.
            For intListOfDomains = 0 To DomainsToExport.Count - 1
                Application.DoEvents()
                If BolCancelClicked Then GoTo ErrorHandler
                ZToFind = DomainsToExport(intListOfDomains).LevelZ
                Dim myGroup As New myGroupedDomains
                myGroup.DomainsExpIds = New List(Of Integer)
                myGroup.DomainsExpIds.Add(intListOfDomains)
                myGroup.Level = ZToFind
                LevelToLoad.Add(myGroup)
            Next
        End If

        Dim bolContinueEraseLoad As Boolean = True

15:
        For intListOfDomainLevels = 0 To LevelToLoad.Count - 1

            If BolCancelClicked Then GoTo ErrorHandler

            Dim constructedString As String = ""
            Dim thisDomainGroup As myGroupedDomains = LevelToLoad.Item(intListOfDomainLevels)

            For intnewCount = 0 To thisDomainGroup.DomainsExpIds.Count - 1
                ' Builds a list of the UIDs, each with a leading space; for example, UIDs 12 and
                ' 15 give " 12 15".
                constructedString &= " " & DomainsToExport(thisDomainGroup.DomainsExpIds.Item(intnewCount)).DomainUID
            Next
            ' --------------------------------------------------------------------


            '  create a new model with only what is needed for the walls and the domains to convert in loads
16:
            ' Each group starts from a fresh load of the original file, so the deletions made for
            ' one group never reach the next.
            AxModel.LoadFromFile(OriginalFileName)
            UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Creating_model_domains" & ResourceEnding) & " " & constructedString)
            ' For a model named House at level 3 with UIDs 12 and 15, this gives the directory
            ' plus " House - Z = 3.00", the localized domains text and " 12 15".
            SavedModelName = System.IO.Path.Combine(tbDirectory.Text, " " & OriginalModelName & " - Z = " & FormatNumber(thisDomainGroup.Level, 2) & (My.Resources.ResourceManager.GetString("str_Domains" & ResourceEnding)) & constructedString)

            Dim BolSaved As Boolean = False

17:
            If cbAutomaticNames.Checked Then

                BolSaved = AxModel.SaveToFile(SavedModelName & ".axs", ELongBoolean.lbTrue)

                If Not BolSaved Then
                    MsgBox(My.Resources.ResourceManager.GetString("str_Error_saving_model" & ResourceEnding))
                End If

            End If

18:
            ' The dialog path runs when automatic names are off or the automatic save failed, and
            ' it repeats until a save succeeds.
            Do While Not BolSaved
                Dim DialogOFN As New SaveFileDialog()
                Dim Result As DialogResult = DialogResult.Cancel
                DialogOFN.DefaultExt = ".axs"
                DialogOFN.InitialDirectory = tbDirectory.Text
                DialogOFN.FileName = SavedModelName
                DialogOFN.Title = My.Resources.ResourceManager.GetString("str_Namen" & ResourceEnding) & (FormatNumber(thisDomainGroup.Level, 2)) & " m"

19:
                ' Result starts as Cancel, so the dialog opens at least once, and it opens again
                ' after each cancel until the user confirms with OK.
                Do While Result <> DialogResult.OK
                    Result = DialogOFN.ShowDialog()
                    If Result = DialogResult.OK Then
                        BolSaved = AxModel.SaveToFile(DialogOFN.FileName, AxisVM.ELongBoolean.lbTrue)
                    End If
                Loop
                If Not BolSaved Then
                    MsgBox(My.Resources.ResourceManager.GetString("str_Error_saving_model" & ResourceEnding))
                End If

            Loop

20:
            AxApp.Visible = ELongBoolean.lbFalse

            ModifySavedCopyOfModel(DomainsToExport, thisDomainGroup)


            ' step 2: delete domains aside from the ones that are being checked, 
            'we end up with only relevant domains being alone on the model
23:
            ' Selects every domain of all three kinds, then deselects those whose UID belongs to
            ' the group, so DeleteSelected leaves only the group's domains.
            AxDomains.SelectAllOthers(ELongBoolean.lbTrue)
            AxDomains.SelectAllSlabs(ELongBoolean.lbTrue)
            AxDomains.SelectAllWalls(ELongBoolean.lbTrue)

24:
            For intnewCount = 1 To AxDomains.Count
                For ID = 0 To thisDomainGroup.DomainsExpIds.Count - 1
                    If AxDomains.get_UID(intnewCount) = DomainsToExport(thisDomainGroup.DomainsExpIds.Item(ID)).DomainUID Then
                        AxDomains.set_Selected(intnewCount, ELongBoolean.lbFalse)
                    End If
                Next
            Next

            AxDomains.DeleteSelected()

            AxApp.MainFormTab = EMainFormTab.mftGeometry
22:
            UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Cleaning_up_model" & ResourceEnding))
            ' Saves the copy once its domains are reduced and before the node clean-up.
            BolSaved = AxModel.SaveToFile(AxModel.FileName, ELongBoolean.lbTrue)
            AxApp.MainFormTab = EMainFormTab.mftElements
            AxModel.BeginUpdate()

            ' step 4: delete all loose nodes left, these nodes are not contained in the domains to keep
            ' they are not given in the list

25:
            ' Every node is selected first. A node from ListofNodes is deselected only if its Z
            ' lies within 0.001 of the group level: Z 3.0004 at level 3.0 is kept, while Z 3.002
            ' stays selected for deletion.
            AxNodes.SelectAll(AxisVM.ELongBoolean.lbTrue)

            For Each Node4Del In ListofNodes.Values
                Debug.Print("UID = " & Node4Del.NodeUID & " ID = " & AxNodes.get_IndexOfUID(Node4Del.NodeUID) & ", X " & Node4Del.NodeX & ", Y " & Node4Del.NodeY & ", Z " & Node4Del.NodeZ)

                If Math.Abs(Node4Del.NodeZ - thisDomainGroup.Level) < 0.001 Then
                    Debug.Print("Not Deleted")
                    AxNodes.set_Selected(AxNodes.get_IndexOfUID(Node4Del.NodeUID), ELongBoolean.lbFalse)
                End If
            Next


            AxNodes.DeleteSelected()
            AxModel.EndUpdate()


            ' step 5: delete all seismic load cases
26:
            AxModel.Refresh()

            AxModel.BeginUpdate()
            ' Load case indices are 1-based, and Count is read again on each pass because
            ' deletions shrink it.
            Dim i As Integer = 1

27:
            Do While i <= AxLoadCases.Count
                If AxLoadCases.get_LoadCaseType(i) = ELoadCaseType.lctSeismic Then
                    ' The flag is declared outside the group loop, so the seismic notice appears
                    ' at most once per run.
                    If bolContinueEraseLoad Then
                        MsgBox(My.Resources.ResourceManager.GetString("str_seismicLoad" & ResourceEnding), MsgBoxStyle.Information)
                        bolContinueEraseLoad = False
                    End If
                    AxLoadCases.Delete(i)
                    ' After Delete, the next case moves down into index i, so i is stepped back to
                    ' recheck it. For example, if case 1 is seismic and case 2 static, case 1 is
                    ' deleted, i returns to 1 and the static case is checked there.
                    i -= 1
                End If
                i += 1
            Loop

28:
            AxModel.EndUpdate()

            AxModel.Refresh()
            AxModel.SaveToFile(AxModel.FileName, ELongBoolean.lbTrue)

            ' Cancel is also checked after each group's final save.
            If BolCancelClicked Then GoTo ErrorHandler
        Next


        ''''''''''''''''''''''''' end of loop '''''''''''''''''''''''''''''''''''''''''
29:

        UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Returning_to_original_model" & ResourceEnding))

        ' Reloads the original model so that AxisVM ends on the file the user started with and not
        ' on the last exported copy.
        AxModel.LoadFromFile(OriginalFileName)

        AxApp.Visible = ELongBoolean.lbTrue

        If cbOpenFolder.Checked Then Process.Start(tbDirectory.Text)

30:
        Cursor = Cursors.Default
        ProgressBar1.Visible = False
        lblProgress.Visible = False
        Me.BringToFront()
        Me.Focus()

        Me.BringToFront()
        Me.Focus()

        'stop the watch
31:
        SW.Stop()

        'access the elapsed properties for the time in seconds, minutes and hours
        Dim ts As TimeSpan = SW.Elapsed

        'Create readable output for the time elapsed and output to a messagebox
        Dim ct As String = String.Format("{0:00}:{1:00}:{2:00}", ts.Hours, ts.Minutes, ts.Seconds)
        ' TopMost keeps the completion message in front of the AxisVM window.
        Me.TopMost = True
        MsgBox(My.Resources.ResourceManager.GetString("str_Fertig" & ResourceEnding) & vbNewLine & ct)
        UserResult = eUserResult.eurOK
        Me.Close()
        Exit Sub


' Reached from runtime errors and from every cancel check. Only the wall-pass BeginUpdate sets
' bolInUpdate, so that is the only update block closed here.
ErrorHandler:
        If bolInUpdate Then AxModel.EndUpdate()
        If BolCancelClicked Then
            MsgBox(My.Resources.ResourceManager.GetString("str_Der_Prozedur_wurde_abgebrochen" & ResourceEnding))
        Else
            MsgBox(Err.Erl & vbNewLine & Err.Description & vbNewLine & Err.Source)
        End If
        CloseApp()

    End Sub
    ''' <summary>
    ''' Restores the original model and the AxisVM window, resets the cursor and closes the form
    ''' with eurCancel. Each AxisVM object is checked for Nothing before use, so this can run before
    ''' those objects exist.
    ''' </summary>
    Public Sub CloseApp()
        If AxModel IsNot Nothing Then AxModel.LoadFromFile(OriginalFileName)
        If AxApp IsNot Nothing Then AxApp.Visible = ELongBoolean.lbTrue
        Cursor = Cursors.Default
        UserResult = eUserResult.eurCancel
        Me.Close()
    End Sub

End Class
