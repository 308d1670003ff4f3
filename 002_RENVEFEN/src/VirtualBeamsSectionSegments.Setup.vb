' Prepares the plugin form against a running AxisVM instance and holds the helpers its other parts
' share. Setup takes the COM application, turns away unsupported program and COM library versions,
' binds the first model, chooses the resource suffix from the application language and restores
' the controls from saved settings. It then localizes the captions, offers the updater, saves an
' undo point and unlocks the mask unless running as a demo. The error handlers build a message
' from Err, which is shown unless the abbrechen flag marks a cancel. DoInErrorHandler then rolls
' the model back with Undo and re-enables the controls. setReferenceForVB builds virtual beam
' parameters around a vertical reference vector, reusing a matching reference already stored in
' the model.
Imports RENVEFEN.AxisVMVariables
Imports System.ComponentModel
Imports System.IO
Imports Welravik.Apps.Core

Partial Public Class VirtualBeamsSectionSegments
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once with the AxisVM application before the form is used. The order matters: the model
    ''' and variables are connected before the language is read, settings are restored before
    ''' SetLanguage rebuilds the combo boxes, and the undo point is saved before any work can call
    ''' Undo.
    ''' </summary>
    Public Sub Setup(ByVal iAxApp As AxisVM.AxisVMApplication)
        fAxApp = iAxApp
        abbrechen = False

        bw = New BackgroundWorker
        ' Keeps AxisVM visible and lets it close without prompting once the last COM reference is
        ' released, so the plugin does not leave a hidden instance waiting for a confirmation.
        fAxApp.Visible = AxisVM.ELongBoolean.lbTrue
        fAxApp.CloseOnLastReleased = AxisVM.ELongBoolean.lbTrue
        fAxApp.AskCloseOnLastReleased = AxisVM.ELongBoolean.lbFalse
        fAxApp.ApplicationClose = AxisVM.EApplicationClose.acEnableNoWarning
        AxisModels = fAxApp.Models
        ' Keeps only the first two characters of the version string; a version beginning with "13"
        ' gives "13" and takes the rejection branch below.
        AxisVMVersion = fAxApp.Version.Substring(0, 2)


        'Temporary, because versionP13 does not work with this plugin
        If AxisVMVersion = "12" Or AxisVMVersion = "13" Then
            msg = My.Resources.ResourceManager.GetString("ErrorAxisVersion" & ResourceEnding)
            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = vbInformation + vbSystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)
            ClosedbyCode = False
            Me.Close()
            Return
        Else

            ''CHECK VERSION number
            If fAxApp.LibraryMajorVersion < 9 Then
                MsgBox("AxisVM COM Server Version ist nicht mit dem App kompatibel")
                ClosedbyCode = False
                Me.Close()
                Return
            Else
                If fAxApp.LibraryMajorVersion = 9 Then
                    If fAxApp.LibraryMinorVersion < 3 Then
                        MsgBox("AxisVM COM Server Version ist nicht mit dem App kompatibel. Seit Version 1.2 vom App muss mit AxisVM Version R3 (oder älter) gearbeitet werden. ")
                        ClosedbyCode = False
                        Me.Close()
                        Return

                    End If
                End If
            End If

            ' AxisVM COM collections are 1-based here, so index 1 is the first open model; Setup
            ' needs at least one model to be open.
            AxisModel = AxisModels.Item(1)

            Call ConnectAxisVMVariables()


            ' Maps the application language to the suffix appended to every resource key, for
            ' example "title" becomes "title_DE"; any language not listed falls back to "_EN".
            If AppSprache = AxisVM.ELanguage.lngGerman Then
                ResourceEnding = "_DE"
            ElseIf AppSprache = AxisVM.ELanguage.lngFrench Then
                ResourceEnding = "_FR"
            ElseIf AppSprache = AxisVM.ELanguage.lngCzech Then
                ResourceEnding = "_CZ"
            ElseIf AppSprache = AxisVM.ELanguage.lngSlovakian Then
                ResourceEnding = "_SK"
            Else
                ResourceEnding = "_EN"
            End If

            ' changefromcode is True only while the language combo box is set from code, so change
            ' events raised by this assignment can be told apart from user choices.
            changefromcode = True
            ' Substring(1) drops the leading underscore, so "_FR" selects the item "FR".
            cbSprache.SelectedItem = ResourceEnding.Substring(1)
            changefromcode = False

            ' The directory holding the AxisVM executable; its Plugins subfolder is what the
            ' updater checks further down.
            Dim Folder As String = System.IO.Path.GetDirectoryName(fAxApp.FullExePath)


            ' These saved indexes are applied again after SetLanguage clears and refills both
            ' combo boxes.
            ComboBoxVB.SelectedIndex = My.Settings.ComboBoxVB
            CbxSegWalls.SelectedIndex = My.Settings.CbxSegWalls

            ' Saved value 0 selects grouped placement, 1 separate placement, and any other value
            ' vertical groups.
            If My.Settings.RDB_VB_setVB = 0 Then
                RDB_VB_setVBgroupes.Checked = True
            ElseIf My.Settings.RDB_VB_setVB = 1 Then
                RDB_VB_setVBseparately.Checked = True
            Else
                RDB_VB_setVBgroupesVertical.Checked = True
            End If

            ' Saved value 0 selects overwrite; any other value selects duplicate.
            If My.Settings.RDB_overwriteorduplicate = 0 Then
                RDB_overwriteVB.Checked = True
            Else
                RDB_duplicateVB.Checked = True
            End If
            RDB_VB_selection1.Checked = My.Settings.RDB_VB_selection1
            RDB_VB_selection2.Checked = My.Settings.RDB_VB_selection2

            CheckBoxInnerDomains.Checked = My.Settings.CheckBoxInnerDomains
            CbxDeleteAllVB.Checked = My.Settings.CbxDeleteAllVB


            ' "Wall" opens the walls tab and then picks the inner tab, with SEGorVB 0 meaning
            ' section segments; any other saved type opens the slabs tab and leaves the inner tab
            ' as it is.
            If My.Settings.TypeforRENVEFEN = "Wall" Then
                TabControlWallSlab.SelectedTab = TabPageWalls
                If My.Settings.SEGorVB = 0 Then
                    TabControlVBorSEG.SelectedTab = TabPageSectionSegments
                Else
                    TabControlVBorSEG.SelectedTab = TabPageVirtualBeams

                End If

            Else
                TabControlWallSlab.SelectedTab = TabPageSlabs
            End If



            ' Where two of these radio buttons share a container, checking one unchecks the other,
            ' so the later assignment that sets True decides the final state.
            tbRasterAbstand.Text = My.Settings.tbRasterAbstand
            tbxPrefix.Text = My.Settings.tbxPrefix
            tbxPosition.Text = My.Settings.tbxPosition
            cbRaster.Checked = My.Settings.cbRaster
            rbnPercentage.Checked = My.Settings.rbnPercentage
            rbnCMeters.Checked = My.Settings.rbnCMeters
            rbCM.Checked = My.Settings.rbCM
            rbAnzahl.Checked = My.Settings.rbAnzahl
            rbtID.Checked = My.Settings.rbtID
            rbtName.Checked = My.Settings.rbtName
            rbnTypeParallel.Checked = My.Settings.rbnTypeParallel
            rbnTypeHorizontal.Checked = My.Settings.rbnTypeHorizontal
            rbnLocationWidth.Checked = My.Settings.rbnLocationWidth
            rbnLocationLowest.Checked = My.Settings.rbnLocationLowest
            RDB_SEGWalls_selection2.Checked = My.Settings.RDB_SEGWalls_selection2
            RDB_SEGWalls_selection1.Checked = My.Settings.RDB_SEGWalls_selection1
            CbxDeleteAllSEG.Checked = My.Settings.CbxDeleteAllSEG
            ' Counts running AxisVM processes; with more than one, the user must confirm, and
            ' answering No closes the form before any setting or language change below is applied.
            Dim k As Integer = NumberOfAxisOpened()
            If k > 1 Then
                msg = My.Resources.ResourceManager.GetString("taskManager" & ResourceEnding)
                MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
                MsbStyle = vbYesNo + vbQuestion + vbSystemModal
                answer = MsgBox(msg, MsbStyle, MsbTitle)
                If answer = MsgBoxResult.No Then
                    fAxApp.Visible = CType(-1, AxisVM.ELongBoolean)
                    ClosedbyCode = False
                    Me.Close()
                    Return
                End If
            End If

            ' SetLanguage writes the localized default prefix into tbxPrefix, so a saved prefix
            ' is restored again after this call.
            Call SetLanguage()
            If My.Settings.tbxPrefix <> "" Then tbxPrefix.Text = My.Settings.tbxPrefix

            Call test()


            LicenseOK = True
            Dim licenseeName As String = Lizenznehmer
            ' Describes this module and its installed version in the form the updater expects for
            ' its comparison.
            Dim sj As ModulInfo = New ModulInfo() With {
.ModulName = Modul,
.InstallierteVersion = New VersionInfo(Version, Subversion, Release)
}

            Dim vefu As Array

            ' The update check runs only when CheckOnStart allows it for the plugins folder. The
            ' language argument keeps only letters and spaces of the suffix, so "_CZ" is passed as
            ' "CZ".
            If Welravik.Apps.Core.WelravikUpdater.CheckOnStart(Folder & "\Plugins\") Then
                Dim results As EUpdaterResult = WelravikUpdater.RunUpdateCheck(
            New List(Of Welravik.Apps.Core.ModulInfo)(New Welravik.Apps.Core.ModulInfo() {sj}),
            AxisVMVersion,
            licenseeName,
            Dongle,
            Folder & "\Plugins\",
            True,
            System.Text.RegularExpressions.Regex.Replace(ResourceEnding, "[^a-zA-Z ]", ""))

                ' When the updater reports an update, the form closes at once and skips the undo
                ' point and the unlocking of the mask.
                If results = EUpdaterResult.urUpdate Then
                    Close()
                    Return
                End If
            End If
            ' Saves an undo point named after the localized title; the Undo call in
            ' DoInErrorHandler relies on a state being stored before any edits.
            AxisModel.SaveUndo(My.Resources.ResourceManager.GetString("title" & ResourceEnding))
            ' The background image stays only in the demo version.
            If Not DemoVersion Then Me.BackgroundImage = Nothing


            vefu = Array.CreateInstance(GetType(Long), 0)


            ' The demo version shows its modal notice and closes without enabling the controls;
            ' the full version unlocks the mask.
            If DemoVersion Then

                Dim dlgResult As DialogResult
                Dim frm As New msgboxL1
                dlgResult = frm.ShowDialog
                ClosedbyCode = False
                Me.Close()
                Return
            Else
                Call EnableMask()


            End If

        End If
    End Sub

    ''' <summary>
    ''' Sets each caption from the resource key plus the current suffix, so it has to run after
    ''' ResourceEnding is chosen. The combo boxes are cleared and refilled, which drops their
    ''' selection, so the saved indexes are applied again. A saved index must fit the new item
    ''' count, 0 to 1 for ComboBoxVB and 0 to 3 for CbxSegWalls, or the assignment throws.
    ''' </summary>
    Private Sub SetLanguage()
        Dim rm As System.Resources.ResourceManager = My.Resources.ResourceManager

        'Form
        Me.Text = rm.GetString("title" & ResourceEnding)


        gpbPosition.Text = rm.GetString("positionGB" & ResourceEnding)
        rbnPercentage.Text = rm.GetString("PercentageLabel" & ResourceEnding)
        gpbPrefix.Text = rm.GetString("PrefixGB" & ResourceEnding)
        tbxPrefix.Text = rm.GetString("AutoSec" & ResourceEnding)
        rbtName.Text = rm.GetString("name" & ResourceEnding)
        rbtID.Text = rm.GetString("id" & ResourceEnding)
        gpbSectionType.Text = rm.GetString("SectionTypeGB" & ResourceEnding)
        rbnTypeHorizontal.Text = rm.GetString("horizontal" & ResourceEnding)
        rbnTypeParallel.Text = rm.GetString("parallel" & ResourceEnding)
        gpbSectionLocation.Text = rm.GetString("SectionLocationGB" & ResourceEnding)
        rbnLocationLowest.Text = rm.GetString("lowest" & ResourceEnding)
        rbnLocationWidth.Text = rm.GetString("width" & ResourceEnding)
        rbAnzahl.Text = rm.GetString("Quantity" & ResourceEnding)
        lblAnzahl.Text = rm.GetString("HinweisAnzahl" & ResourceEnding)
        lblAbstand.Text = rm.GetString("HinweisAbstand" & ResourceEnding)
        ' Several controls share one resource key, so the virtual beam and wall selection boxes
        ' carry the same texts.
        GroupBoxVBSelection.Text = rm.GetString("GroupBoxSEGWallsSelection" & ResourceEnding)
        GroupBoxSEGWallsSelection.Text = rm.GetString("GroupBoxSEGWallsSelection" & ResourceEnding)
        RDB_SEGWalls_selection1.Text = rm.GetString("RDB_SEGWalls_selection1" & ResourceEnding)
        RDB_SEGWalls_selection2.Text = rm.GetString("RDB_SEGWalls_selection2" & ResourceEnding)
        BtnSelectionWalls.Text = rm.GetString("BtnSelection" & ResourceEnding)
        btnSelectionVB.Text = rm.GetString("BtnSelection" & ResourceEnding)
        BtnSet.Text = rm.GetString("BtnSet" & ResourceEnding)

        GroupBoxSetVB.Text = rm.GetString("GroupBoxSetVB" & ResourceEnding)
        RDB_VB_setVBgroupes.Text = rm.GetString("RDB_VB_setVBgroupes" & ResourceEnding)
        RDB_VB_setVBseparately.Text = rm.GetString("RDB_VB_setVBseparately" & ResourceEnding)
        RDB_VB_setVBgroupesVertical.Text = rm.GetString("RDB_VB_setVBgroupesVertical" & ResourceEnding)
        RDB_overwriteVB.Text = rm.GetString("RDB_overwriteVB" & ResourceEnding)
        RDB_duplicateVB.Text = rm.GetString("RDB_duplicateVB" & ResourceEnding)
        RDB_VB_selection1.Text = rm.GetString("RDB_SEGWalls_selection1" & ResourceEnding)
        RDB_VB_selection2.Text = rm.GetString("RDB_SEGWalls_selection2" & ResourceEnding)


        cbRaster.Text = rm.GetString("cbRaster" & ResourceEnding)
        CheckBoxInnerDomains.Text = rm.GetString("CheckBoxInnerDomains" & ResourceEnding)

        CbxDeleteAllVB.Text = rm.GetString("CbxDeleteAllVB" & ResourceEnding)
        CbxDeleteAllSEG.Text = rm.GetString("CbxDeleteAllSEG" & ResourceEnding)


        Dim ComboBoxele1 As String = rm.GetString("ComboBox1" & ResourceEnding)
        Dim ComboBoxele2 As String = rm.GetString("ComboBox2" & ResourceEnding)
        ComboBoxVB.Items.Clear()
        ComboBoxVB.Items.Add(ComboBoxele1)
        ComboBoxVB.Items.Add(ComboBoxele2)
        ComboBoxVB.SelectedIndex = My.Settings.ComboBoxVB


        Dim ComboBoxWalls1 As String = rm.GetString("ComboBoxTextSlabs1" & ResourceEnding)
        Dim ComboBoxWalls2 As String = rm.GetString("ComboBoxTextSlabs2" & ResourceEnding)
        Dim ComboBoxWalls3 As String = rm.GetString("ComboBoxTextSlabs3" & ResourceEnding)
        Dim ComboBoxWalls4 As String = rm.GetString("ComboBoxTextSlabs4" & ResourceEnding)
        CbxSegWalls.Items.Clear()
        CbxSegWalls.Items.Add(ComboBoxWalls1)
        CbxSegWalls.Items.Add(ComboBoxWalls2)
        CbxSegWalls.Items.Add(ComboBoxWalls3)
        CbxSegWalls.Items.Add(ComboBoxWalls4)
        CbxSegWalls.SelectedIndex = My.Settings.CbxSegWalls


        ' Tab pages are addressed by position, so both tab controls must keep at least two pages
        ' in this order.
        Dim TabpageVBorSec1 As System.Windows.Forms.TabPage = TabControlVBorSEG.TabPages.Item(0)
        Dim TabpageVBorSec2 As System.Windows.Forms.TabPage = TabControlVBorSEG.TabPages.Item(1)
        TabpageVBorSec1.Text = rm.GetString("TabPageVBorSEG1" & ResourceEnding)
        TabpageVBorSec2.Text = rm.GetString("TabPageVBorSEG2" & ResourceEnding)


        Dim TabPageWallSlab1 As System.Windows.Forms.TabPage = TabControlWallSlab.TabPages.Item(0)
        Dim TabPageWallSlab2 As System.Windows.Forms.TabPage = TabControlWallSlab.TabPages.Item(1)
        TabPageWallSlab1.Text = rm.GetString("TabPageWallSlab1" & ResourceEnding)
        TabPageWallSlab2.Text = rm.GetString("TabPageWallSlab2" & ResourceEnding)

        tpSectionSegment.Text = rm.GetString("TabPageVBorSEG1" & ResourceEnding)
        GbxPosition.Text = rm.GetString("positionGB" & ResourceEnding)
        GbxPrefix.Text = rm.GetString("PrefixGB" & ResourceEnding)
        GbxProperties.Text = rm.GetString("Properties" & ResourceEnding)
        GroupBoxSEGSlabsSelection.Text = rm.GetString("SlabSelection" & ResourceEnding)
        lblHinweis.Text = rm.GetString("OverwriteExistingSEG" & ResourceEnding)
        RDB_Slabs_selection1.Text = rm.GetString("RDB_SEGSlabs_selection1" & ResourceEnding)
        RDB_Slabs_selection2.Text = rm.GetString("RDB_SEGWalls_selection2" & ResourceEnding)
        BtnSelectionSlabs.Text = rm.GetString("BtnSelection" & ResourceEnding)

        btnSAVE.Text = rm.GetString("save" & ResourceEnding)
        rm = Nothing
    End Sub

    ''' <summary>
    ''' Applies the shared theme when the form loads and starts with ClosedbyCode False.
    ''' </summary>
    Private Sub sectionsegment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UIHelper.ApplyTheme(Me)
        ClosedbyCode = False

    End Sub

    ''' <summary>
    ''' Saves the raster flag at once; the spacing and count options can be used only while the
    ''' raster box is checked.
    ''' </summary>
    Private Sub cbRaster_CheckedChanged(sender As Object, e As EventArgs) Handles cbRaster.CheckedChanged
        My.Settings.cbRaster = cbRaster.Checked
        My.Settings.Save()
        If cbRaster.Checked = True Then
            rbCM.Enabled = True
            rbAnzahl.Enabled = True
        Else
            rbCM.Enabled = False
            rbAnzahl.Enabled = False
        End If
        Return
    End Sub

    ''' <summary>
    ''' Checks the entry when focus leaves: an empty box is left alone, non-numeric text is cleared,
    ''' and in count mode a value below 2 is raised to 2, so "1.5" becomes "2".
    ''' </summary>
    Private Sub tbRasterAbstand_LostFocus(sender As Object, e As EventArgs) Handles tbRasterAbstand.LostFocus

        If tbRasterAbstand.Text <> "" Then
            If Not IsNumeric(tbRasterAbstand.Text) Then
                tbRasterAbstand.Text = ""
            Else
                If rbAnzahl.Checked = True And CDbl(tbRasterAbstand.Text) < 2 Then
                    tbRasterAbstand.Text = 2
                End If
            End If
        End If

        Return
    End Sub

#Region "Functions for Selection"
    ''' <summary>
    ''' Builds virtual beam parameters from the form. The inner domain flag comes from the checkbox,
    ''' and ComboBoxVB index 0 means centroid definition, any other index straight. P1 is the origin
    ''' and P2 is (0,0,1), and the local x axis points to a reference vector ending at (0,0,1). An
    ''' identical reference already in the model is reused; otherwise a new one is added, so
    ''' repeated calls do not pile up duplicate references.
    ''' </summary>
    Public Function setReferenceForVB() As AxisVM.RVirtualBeamParams
        On Error GoTo errhand
        error_information = "Error in function : setReferenceVB()"
        Dim myVB = New AxisVM.RVirtualBeamParams

        If CheckBoxInnerDomains.Checked Then
            myVB.InnerDomains = AxisVM.ELongBoolean.lbTrue
        Else
            myVB.InnerDomains = AxisVM.ELongBoolean.lbFalse
        End If
        If ComboBoxVB.SelectedIndex = 0 Then
            myVB.DefinitionType = AxisVM.EVBDefinitionType.vbdtCentroid
        Else
            myVB.DefinitionType = AxisVM.EVBDefinitionType.vbdtStraight
        End If
        Dim poi1 = New AxisVM.RPoint3d
        poi1.x = 0
        poi1.y = 0
        poi1.z = 0
        Dim poi2 = New AxisVM.RPoint3d
        poi2.x = 0
        poi2.y = 0
        poi2.z = 1
        myVB.P1 = poi1
        myVB.P2 = poi2

        Dim vec As New AxisVM.RRefVector

        vec.P2 = poi2

        Dim refdata = New AxisVM.RRefData

        refdata.Vector = vec

        Dim ref = New AxisVM.RReference


        ref.ReferenceType = AxisVM.EReferenceType.rtVector
        ref.ReferenceData = refdata

        Dim loc As Integer = 0
        Dim tempref = New AxisVM.RReference
        ' The loop counts from 0 while GetItem is 1-based, hence i + 1; the first reference whose
        ' six coordinates all match wins.
        For i As Integer = 0 To AxisReferences.Count - 1
            AxisReferences.GetItem(i + 1, tempref)
            If tempref.ReferenceData.Vector.P1.x = ref.ReferenceData.Vector.P1.x And tempref.ReferenceData.Vector.P1.y = ref.ReferenceData.Vector.P1.y And tempref.ReferenceData.Vector.P1.z = ref.ReferenceData.Vector.P1.z And tempref.ReferenceData.Vector.P2.x = ref.ReferenceData.Vector.P2.x And tempref.ReferenceData.Vector.P2.y = ref.ReferenceData.Vector.P2.y And tempref.ReferenceData.Vector.P2.z = ref.ReferenceData.Vector.P2.z Then
                loc = i + 1

                Exit For
            End If
        Next

        ' Since stored indices start at 1, loc still 0 means no match, and Add supplies the index
        ' of the new reference.
        If loc = 0 Then
            loc = AxisReferences.Add(ref)
        End If

        myVB.LocXVid = loc
        ' Section indices 0 are set for both beam ends.
        myVB.SectionI = 0
        myVB.SectionJ = 0
        Return myVB
errhand:

        ' When a cancel was requested, the handler takes the cancel path through DoInErrorHandler,
        ' which undoes and unlocks; otherwise it only shows the error details.
        If abbrechen Then
            Call DoInErrorHandler()
        Else
            error_information = "Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodInfo.GetCurrentMethod.Name & vbNewLine & error_information
            MsgBox(error_information)

        End If
        fAxApp.Visible = AxisVM.ELongBoolean.lbTrue
    End Function
    Public Sub selectInputElements()
        On Error GoTo errhand
        error_information = "Error in function : selectInputElements()"

        Dim myInt As Integer = NumberOfAxisOpened()
        If myInt > 1 Then
            msg = My.Resources.ResourceManager.GetString("taskManager" & ResourceEnding)
            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = vbYesNo + vbQuestion + vbSystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)
            If answer = MsgBoxResult.No Then
                Call ToDoBeforeExit()
                Exit Sub


            End If
        End If
        pbProgress.Visible = False
        lblTime.Visible = False
        BtnSet.Visible = True
        UserResult = eUserResult.eurSelect
        ClosedbyCode = True
        Me.Close()
        Exit Sub
errhand:
        ' The message appears only when the error was not a cancel, but DoInErrorHandler runs in
        ' both cases, so each error here also undoes the model.
        If Not abbrechen Then
            error_information = "Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodInfo.GetCurrentMethod.Name & vbNewLine & error_information
            MsgBox(error_information)
        End If

        Call DoInErrorHandler()

    End Sub
    ''' <summary>
    ''' Restores the idle look of the form: progress display hidden, set button shown, the form in
    ''' front with focus and AxisVM visible.
    ''' </summary>
    Sub ToDoBeforeExit()
        On Error GoTo errhand
        fAxApp.Visible = CType(-1, AxisVM.ELongBoolean)
        BtnSet.Visible = True
        pbProgress.Visible = False
        lblTime.Visible = False

        MyBase.Show()
        Me.Focus()
        Me.BringToFront()

        Exit Sub
errhand:

        If abbrechen Then
            Call DoInErrorHandler()
        Else
            error_information = "Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodInfo.GetCurrentMethod.Name
            MsgBox(error_information)
        End If
        fAxApp.Visible = AxisVM.ELongBoolean.lbTrue
    End Sub
    ''' <summary>
    ''' Counts processes whose name is exactly "AxisVM_x64" or "AxisVM"; one instance of each gives
    ''' 2, which makes Setup and selectInputElements ask the user. On an error the handler runs and
    ''' the function returns 0.
    ''' </summary>
    Public Function NumberOfAxisOpened() As Integer
        On Error GoTo errhand
        Dim AxisProcesses() As Process = Process.GetProcesses()
        Dim ProcessName As String
        Dim AxisAnzahl As Integer = 0
        For j As Integer = 0 To AxisProcesses.Length - 1
            ProcessName = AxisProcesses(j).ProcessName
            If ProcessName = "AxisVM_x64" Or ProcessName = "AxisVM" Then
                AxisAnzahl = AxisAnzahl + 1
            End If
        Next
        Return AxisAnzahl
errhand:
        If Not abbrechen Then
            error_information = "Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodInfo.GetCurrentMethod.Name
            MsgBox(error_information)
        End If
        Call DoInErrorHandler()

    End Function

    Public Sub DoInErrorHandler()
        ' Error handlers of the wall section segments run in the background worker: the controls are
        ' reset on the form's own thread.
        If InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf DoInErrorHandler))
            Return
        End If

        ' The steps run in a fixed order: the localized cancel notice appears only when abbrechen
        ' is set, then the model is rolled back to the last undo point whatever the cause, then
        ' the controls are reset and unlocked.
        If abbrechen Then
            msg = My.Resources.ResourceManager.GetString("Abgebrochen" & ResourceEnding)
            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = vbInformation + vbSystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)

        End If

        AxisModel.Undo()

        pbProgress.Visible = False
        lblTime.Visible = False
        BtnSet.Visible = True
        EnableMask()
        fAxApp.Visible = AxisVM.ELongBoolean.lbTrue
    End Sub


    ''' <summary>
    ''' Counterpart of DisableMask: it unlocks the input controls and locks the stop button, so
    ''' stopping is possible only while the mask is disabled.
    ''' </summary>
    Public Sub EnableMask()
        TabControlVBorSEG.Enabled = True
        btnSelectionVB.Enabled = True
        ComboBoxVB.Enabled = True


        BtnSTOP.Enabled = False
        GroupBoxSetVB.Enabled = True

        GroupBoxVBSelection.Enabled = True
        GroupBoxSEGSlabsSelection.Enabled = True
        CheckBoxInnerDomains.Enabled = True
        btnSAVE.Enabled = True
        GbxPosition.Enabled = True
        GbxPrefix.Enabled = True
    End Sub
    ''' <summary>
    ''' Locks the input controls while a run is in progress and leaves only the stop button usable.
    ''' </summary>
    Private Sub DisableMask()
        TabControlVBorSEG.Enabled = False
        btnSelectionVB.Enabled = False
        ComboBoxVB.Enabled = False


        BtnSTOP.Enabled = True
        GroupBoxSetVB.Enabled = False

        GroupBoxVBSelection.Enabled = False
        GroupBoxSEGSlabsSelection.Enabled = False
        CheckBoxInnerDomains.Enabled = False
        btnSAVE.Enabled = False
        GbxPosition.Enabled = False
        GbxPrefix.Enabled = False
    End Sub
    ''' <summary>
    ''' Returns one coordinate by axis index so that callers can loop over the axes: 0 gives x, 1
    ''' gives y, and any other value, such as 2 or -1, gives z.
    ''' </summary>
    Public Function VectorSelector(vec As AxisVM.RPoint3d, i As Integer) As Double
        On Error GoTo errhand
        If i = 0 Then
            Return vec.x
        ElseIf i = 1 Then
            Return vec.y
        Else
            Return vec.z
        End If


errhand:
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Call DoInErrorHandler()
        fAxApp.Visible = AxisVM.ELongBoolean.lbTrue

    End Function
    ''' <summary>
    ''' Same axis selection for a node: 0 gives x, 1 gives y, and any other index gives z.
    ''' </summary>
    Public Function VectorSelector(vec As AxisVM.RNode, i As Integer) As Double

        On Error GoTo errhand

        If i = 0 Then
            Return vec.x
        ElseIf i = 1 Then
            Return vec.y
        Else
            Return vec.z
        End If


errhand:

        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Call DoInErrorHandler()
        fAxApp.Visible = AxisVM.ELongBoolean.lbTrue
    End Function


#End Region


End Class
