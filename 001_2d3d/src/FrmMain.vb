' Builds one multi-storey AxisVM model from a list of single-storey model files, driven through
' the AxisVM COM server. On load the form starts a hidden AxisVM instance, stores the first
' model's collections in shared variables, checks the licence and may run an update check. The
' grid edits a BindingList of Storeys (height, name, source file). Pressing OK saves the target
' file, then ImportModels loads each storey in turn. For every storey above the first, it turns
' line supports into walls and nodal supports into columns one storey high, then imports the
' storey at its height. CheckModel, ConvertLineSupports and ConvertNodalSupports all work on
' whatever model AxModel currently holds, so the order of loads and saves matters.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports AxisVM
Imports Welravik.Apps.Core
Public Class FrmMain
    ''' <summary>
    ''' Rows shown in DataGridView1; row order is storey order, and ImportModels takes the storey
    ''' below as the one before in this list.
    ''' </summary>
    Private Blist As BindingList(Of Storeys)
    Private AllowAddNewRow As Boolean = True

    ''' <summary>
    ''' Major, minor and build numbers of this assembly, passed to crash logging, the licence check
    ''' and the updater.
    ''' </summary>
    Private Version As Integer = Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major
    Private SubVersion As Integer = Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor
    Private Release As Integer = Reflection.Assembly.GetExecutingAssembly().GetName().Version.Build

    ''' <summary>
    ''' Module key sent to the crash logger, the licence check and the updater.
    ''' </summary>
    Private Const Modul As String = "TELTEREL"

    ''' <summary>
    ''' Starts true and is cleared only when TestLizenz reaches the licence check and it fails;
    ''' Form1_Load closes the form when it is false.
    ''' </summary>
    Private LicenseOK As Boolean = True
    Private Lizenznehmer As String
    Private Autor As String
    Private Dongle As Integer
    ''' <summary>
    ''' Tolerance in model length units, used for the z-spread test in CheckModel and for matching
    ''' existing nodes with AxNodes.IndexOf.
    ''' </summary>
    Private Dtol As Double = 0.01

    ''' <summary>
    ''' Registered in Form1_Load on the current AppDomain, so it runs for exceptions no handler
    ''' catches and reports the crash with the dongle number and major version.
    ''' </summary>
    Private Sub MyUnhandledExceptionHandler(sender As Object, e As UnhandledExceptionEventArgs)
        If Dongle.ToString <> "" Then
            AppUseLogger.LogAppCrash(Str(Dongle), Modul, Version)
        Else
            AppUseLogger.LogAppCrash("0000", Modul, Version)
        End If
    End Sub
    ''' <summary>
    ''' Reads licence data from the AxisVM catalog, so StartAxisVM must have set AxCatalog and AxApp
    ''' first; any runtime error jumps to the message box below instead of propagating.
    ''' </summary>
    Sub TestLizenz()
        On Error GoTo ErrorHandler

        Dim countryIDs As Array = Nothing
        ' The call fills countryIDs; only its entries at indices 1, 2 and 3 are read below.
        Dim res As Long = AxCatalog.GetMaterialNames(CType(-84542731, ENationalDesignCode), countryIDs)

        ' When entry 3 is 3 or 4 the method returns at once, leaving LicenseOK true and Dongle and
        ' Lizenznehmer unset.
        If countryIDs(3) = 3 Or countryIDs(3) = 4 Then
            Exit Sub
        End If

        ' The first two characters of the AxisVM version string are read as the version number;
        ' the licence check only runs when it is 15 or higher, so older hosts keep LicenseOK true.
        Dim Versionsnummer As Integer = CInt((AxApp.Version).Substring(0, 2))
        If Versionsnummer >= 15 Then
            Dongle = countryIDs(1)
            Lizenznehmer = countryIDs(2)
            Dim s As String = System.IO.Path.GetDirectoryName(AxApp.FullExePath) & "\Plugins\"
            If Not LicenseCheck.IsLicenseOK(Dongle, Modul, Version, s) Then
                LicenseOK = False
            End If
        End If
        Exit Sub
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " _
               & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Sub

    Private Sub DataGridView1_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
    End Sub
    Private Sub DataGridView1_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DataGridView1.RowValidating
    End Sub

    ''' <summary>
    ''' Order matters: AxisVM has to be running before the licence test reads its catalog, and the
    ''' language combo set inside StartAxisVM decides ResourceEnding before the updater uses it.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf MyUnhandledExceptionHandler
        UIHelper.ApplyTheme(Me)

        Blist = New BindingList(Of Storeys) With {.AllowNew = True, .AllowEdit = True}
        DataGridView1.DataSource = Blist
        ' StartAxisVM also sets cbSprache, whose change handler sets ResourceEnding and loads the
        ' form texts.
        StartAxisVM()
        TestLizenz()
        If Not LicenseOK Then
            Dim frm = New frmDemoLink
            frm.ShowDialog()
            frm.Dispose()
            Me.Close()
            Exit Sub
        End If


        Dim ver As Integer = CInt((AxApp.Version).Substring(0, 2))
        Dim currentModul As New ModulInfo
        currentModul.ModulName = Modul
        currentModul.InstallierteVersion = New VersionInfo(Version, SubVersion, Release)
        Dim app = System.IO.Path.GetDirectoryName(AxApp.FullExePath)

        If WelravikUpdater.CheckOnStart(app & "\Plugins\") Then
            ' The language suffix keeps only letters and spaces, so "_DE" becomes "DE". When the
            ' updater reports urUpdate the form closes.
            Dim result As EUpdaterResult = WelravikUpdater.RunUpdateCheck(New List(Of ModulInfo)({currentModul}), ver, Lizenznehmer, Dongle, app & "\Plugins\", True, Regex.Replace(ResourceEnding, "[^a-zA-Z ]", ""))
            If result = EUpdaterResult.urUpdate Then Close()
        End If
    End Sub


    ''' <summary>
    ''' Each caption is looked up as a resource key plus the ResourceEnding suffix, e.g. "str_name"
    ''' + "_FR" gives "str_name_FR". It runs whenever cbSprache changes.
    ''' </summary>
    Sub LoadMaskTexts()
        Me.Text = My.Resources.ResourceManager.GetString("ModulName" + ResourceEnding)
        btnSettings.Text = My.Resources.ResourceManager.GetString("str_import_einstellungen" + ResourceEnding)
        gbDefinition.Text = My.Resources.ResourceManager.GetString("str_definition_vom_gebaude" + ResourceEnding)
        lblStandardHohe.Text = My.Resources.ResourceManager.GetString("str_standard_geschosshohe" + ResourceEnding)
        StoreyIDColumn.HeaderText = My.Resources.ResourceManager.GetString("str_geschoss_index" + ResourceEnding)
        StoreyNameColumn.HeaderText = My.Resources.ResourceManager.GetString("str_name" + ResourceEnding)
        StoreyModelShortColumn.HeaderText = My.Resources.ResourceManager.GetString("str_modelldatei" + ResourceEnding)
        gb3dmodell.Text = My.Resources.ResourceManager.GetString("str_3d_modell" + ResourceEnding)
        lblNewModellName.Text = My.Resources.ResourceManager.GetString("str_modell_fur_das_generierte_modell" + ResourceEnding)
        btnOK.Text = My.Resources.ResourceManager.GetString("str_modell_generieren" + ResourceEnding)
        ToolTip1.SetToolTip(btnAdd, My.Resources.ResourceManager.GetString("str_geschoss_addieren" + ResourceEnding))
        ToolTip1.SetToolTip(btnRemove, My.Resources.ResourceManager.GetString("str_geschoss_loschen" + ResourceEnding))
        ToolTip1.SetToolTip(btnChooseFile, My.Resources.ResourceManager.GetString("str_wahlen_sie_eine_datei" + ResourceEnding))

    End Sub

    ''' <summary>
    ''' Creates the AxisVM COM application and fills the shared Ax* variables used by every other
    ''' method in this form.
    ''' </summary>
    Sub StartAxisVM()
        AxApp = New AxisVM.AxisVMApplicationClass()
        ' Waits for AxisVM to finish loading and keeps the UI responsive by pumping messages.
        While (AxApp.Loaded = ELongBoolean.lbFalse)
            Application.DoEvents()
        End While
        If AxApp Is Nothing Then
            Me.Close()
        End If
        ' While the instance stays hidden it closes when the last reference is released;
        ' BtnOK_Click and FrmMain_FormClosing change this once a model has been generated.
        AxApp.CloseOnLastReleased = ELongBoolean.lbTrue
        AxApp.AskCloseOnLastReleased = ELongBoolean.lbFalse
        AxApp.ApplicationClose = EApplicationClose.acEnableShowWarning
        ' Library version 9.2 or newer is required: 8.x and 9.0 to 9.1 are rejected, while 9.2 and
        ' 10.0 pass both tests.
        If AxApp.LibraryMajorVersion < 9 Then
            MsgBox(My.Resources.ResourceManager.GetString("str_axisvm_com_server_version_ist_nicht" + ResourceEnding), MsgBoxStyle.OkOnly)
            AxApp.Quit()
            Me.Close()
            Exit Sub
        End If
        If AxApp.LibraryMajorVersion = 9 Then
            If AxApp.LibraryMinorVersion < 2 Then
                MsgBox(My.Resources.ResourceManager.GetString("str_axisvm_com_server_version_ist_nicht" + ResourceEnding), MsgBoxStyle.OkOnly)
                AxApp.Quit()
                Me.Close()
                Exit Sub
            End If

        End If

        ' All collections come from the first model of the hidden instance; later LoadFromFile
        ' calls replace that model's content rather than adding models.
        AxApp.Visible = ELongBoolean.lbFalse
        AxModels = AxApp.Models
        AxModel = AxModels(1)
        AxStoreys = AxModel.Storeys
        AxNodes = AxModel.Nodes
        AxLines = AxModel.Lines
        AxDomains = AxModel.Domains
        AxEdgeHinges = AxModel.EdgeConnections
        AxCatalog = AxApp.Catalog
        AxMaterials = AxModel.Materials
        AxCrossSections = AxModel.CrossSections
        AxReferences = AxModel.References

        AxSettings = AxModel.Settings

        ' Picks the combo index from the AxisVM program language. Index 2 (English) is the
        ' fallback, and cbSprache_SelectedIndexChanged maps the same indices back to resource
        ' suffixes.
        If AxSettings.ProgramLanguage = ELanguage.lngGerman Then 'German
            cbSprache.SelectedIndex = 0
        ElseIf AxSettings.ProgramLanguage = ELanguage.lngFrench Then 'French
            cbSprache.SelectedIndex = 1
        ElseIf AxSettings.ProgramLanguage = ELanguage.lngCzech Then 'Czech
            cbSprache.SelectedIndex = 3
        ElseIf AxSettings.ProgramLanguage = ELanguage.lngSlovakian Then 'Slovak
            cbSprache.SelectedIndex = 4
        ElseIf AxSettings.ProgramLanguage = ELanguage.lngPolish Then 'Polish
            cbSprache.SelectedIndex = 5
        Else
            cbSprache.SelectedIndex = 2
        End If
    End Sub

    ' Release AxisVM API
    Private Sub FrmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        AxSettings = Nothing
        AxCatalog = Nothing
        AxEdgeHinges = Nothing
        AxDomains = Nothing
        AxLines = Nothing
        AxNodes = Nothing
        AxStoreys = Nothing
        AxCrossSections = Nothing
        AxMaterials = Nothing
        AxModel = Nothing
        AxModels = Nothing

        If Not AxApp Is Nothing Then
            AxApp.BringToFront()
            ' With CloseOnLastReleased off and no prompts, dropping the reference leaves AxisVM
            ' open with the generated model. A still hidden AxisVM (no model generated) keeps
            ' CloseOnLastReleased on, so it closes when the reference is dropped.
            If AxApp.Visible = ELongBoolean.lbTrue Then AxApp.CloseOnLastReleased = ELongBoolean.lbFalse
            AxApp.AskCloseOnLastReleased = ELongBoolean.lbFalse
            AxApp.AskSaveOnLastReleased = ELongBoolean.lbFalse
            AxApp.ApplicationClose = EApplicationClose.acEnableNoWarning
            AxApp = Nothing
        End If


    End Sub

    ''' <summary>
    ''' Appends a storey whose height is the previous storey's height plus the standard storey
    ''' height. With two rows, the last at 3.0, and a standard height of 3, the new row gets ID 3, Z
    ''' 6.0 and the name suffix " 2", because the suffix uses the count before adding.
    ''' </summary>
    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim newStorey As New Storeys
        newStorey.StoreyID = Blist.Count + 1
        newStorey.StoreyName = My.Resources.ResourceManager.GetString("str_geschoss" + ResourceEnding) & " " & Blist.Count

        ' The first storey sits at 0. Later ones add the text box value, which the Validating
        ' handler keeps numeric.
        If Blist.Count = 0 Then newStorey.StoreyZ = 0 Else newStorey.StoreyZ = Blist(Blist.Count - 1).StoreyZ + tbStandardHöhe.Text
        newStorey.StoreyModel = ""
        newStorey.StoreyModelShort = ""
        ' Turning AllowNew off hides the grid's empty new-row line until a model file is picked in
        ' DataGridView1_CellContentClick, which turns it back on.
        Blist.AllowNew = False

        Blist.Add(newStorey)
        ' Moves the current cell to the new row, then opens and closes an edit so the grid commits
        ' it.
        DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.RowCount - 1)
        DataGridView1.BeginEdit(True)
        DataGridView1.EndEdit()
    End Sub

    ''' <summary>
    ''' Removes the row holding the current cell; with no current cell only a message is shown.
    ''' </summary>
    Private Sub BtnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        If Not DataGridView1.CurrentCell Is Nothing Then
            Blist.RemoveAt(DataGridView1.CurrentCell.RowIndex)
            If DataGridView1.RowCount > 0 Then
                DataGridView1.BeginEdit(True)
                DataGridView1.EndEdit()
            End If
        Else
            MsgBox(My.Resources.ResourceManager.GetString("str_keine_zeile_ausgewahlt" + ResourceEnding))
        End If
    End Sub

    ''' <summary>
    ''' Checks that each storey has a model file and a target file is named. It saves the target,
    ''' sets the design code, runs ImportModels and, on success, leaves AxisVM visible with the
    ''' combined model.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        On Error GoTo failed

        ' One storey without a model file stops the whole run before anything is written.
        For Each Storey In Blist
            If Storey.StoreyModel = "" Then
                MsgBox(My.Resources.ResourceManager.GetString("str_bitte_eingabe_vervollstandigen" & ResourceEnding))
                Exit Sub
            End If
        Next
        If tbModelname.Text = "" Then
            MsgBox(My.Resources.ResourceManager.GetString("str_bitte_wahlen_sie_die_endmodell_datei" & ResourceEnding))
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ProgressBar1.Visible = True
        ProgressBar1.PerformStep()
        lblprogress.Text = My.Resources.ResourceManager.GetString("str_starting_export" & ResourceEnding)

        ' The model currently loaded is first written to the target path; ImportModels later
        ' reloads this file as the base to import into.
        AxModel.SaveToFile(tbModelname.Text, ELongBoolean.lbFalse)

        AxApp.Visible = ELongBoolean.lbFalse
        ' DesignCode setting 0 selects SIA, 1 Eurocode and 2 DIN 1045-1. Any other value leaves
        ' the code as it is.
        If My.Settings.DesignCode = 0 Then
            AxSettings.NationalDesignCode = ENationalDesignCode.ndcSwiss_SIA26x
        ElseIf My.Settings.DesignCode = 1 Then
            AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode
        ElseIf My.Settings.DesignCode = 2 Then
            AxSettings.NationalDesignCode = ENationalDesignCode.ndcGerman_DIN1045_1
        End If

        AxModel.Refresh()
        AxModel.SaveToFile(tbModelname.Text, ELongBoolean.lbFalse)

        AxApp.Visible = ELongBoolean.lbFalse

        ' When ImportModels fails, its own message has been shown, and the form stays open with
        ' the wait cursor still set.
        If Not ImportModels() Then Exit Sub
        AxModel.SelectAll(ELongBoolean.lbFalse)
        AxModel.Refresh()
        ProgressBar1.Visible = False
        lblprogress.Text = ""
        Me.Cursor = Cursors.Default
        MsgBox(My.Resources.ResourceManager.GetString("str_das_modell_wurde_erfolgreich" & ResourceEnding))
        AxModel.SaveToFile(tbModelname.Text, ELongBoolean.lbFalse)

        ' Visible with CloseOnLastReleased off keeps AxisVM running with the combined model after
        ' this form closes and releases its references.
        AxApp.Visible = ELongBoolean.lbTrue
        AxApp.CloseOnLastReleased = ELongBoolean.lbFalse
        AxApp.AskCloseOnLastReleased = ELongBoolean.lbFalse

        Me.Close()
        Exit Sub
' Any runtime error from the On Error statement lands here and only resets the cursor; no message
' is shown.
failed:
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Returns True only when all storeys were processed and every domain was set to shell. For
    ''' each storey it checks the source model, converts supports for storeys above the first, and
    ''' imports the result into the combined file at its height.
    ''' </summary>
    Function ImportModels() As Boolean
        Try
            ' Starts at False, so an early Exit Function after a failed conversion returns False.
            ImportModels = False
            Dim Combined As String = tbModelname.Text
            Dim ImportParam As RAXSimportParameters

            ' Import options come straight from the user settings and are shared by every storey;
            ' only Place.z changes per storey.
            With ImportParam
                .CheckTolerance = My.Settings.CheckTolerance
                .CustomParts = My.Settings.CustomParts
                .IgnoreDesignCode = My.Settings.IgnoreDesignCode
                .MergeLayers = My.Settings.MergeLayers
                .MergeLoadCases = My.Settings.MergeLoadCases
                .UserInteraction = My.Settings.UserInteraction
            End With

            Dim mod2Domain As AxisVM.AxisVMDomain
            ' Storey i is handled after all storeys below it, since conversion uses the height
            ' difference to the previous row.
            For i = 0 To Blist.Count - 1
                ProgressBar1.PerformStep()
                lblprogress.Text = My.Resources.ResourceManager.GetString("str_checking_model" + ResourceEnding) + " " + Blist(i).StoreyName
                Dim ImportStorey As Boolean = False
                ' CheckModel loads the storey file into AxModel, replacing whatever was loaded
                ' before.
                Dim ModelInfos As ModelChecks = CheckModel(Blist(i).StoreyModel)
                ' The default material and cross-section ids belong to the model that was just
                ' loaded, so they are cleared for each storey; ConvertLineSupports and
                ' ConvertNodalSupports then add them again if needed.
                stdCMid = 0
                stdCSid = 0
                stdWMid = 0
                If Not ModelInfos Is Nothing Then

                    ' A model with nodes at several heights is imported only if the user answers
                    ' Yes; an empty model (Nothing) is always skipped.
                    If Not ModelInfos.IsOneLevel Then 'mehrgeschossiges Modell

                        Dim result As DialogResult = MsgBox(My.Resources.ResourceManager.GetString("str_das_modell" & ResourceEnding) + " " + IO.Path.GetFileName(Blist(i).StoreyModel + " " + My.Resources.ResourceManager.GetString("str_enthalt_knoten_in_mehreren_hohen_soll" & ResourceEnding)), vbYesNo)

                        If result = DialogResult.Yes Then
                            ImportStorey = True
                        Else
                            ImportStorey = False

                        End If
                    Else
                        ImportStorey = True
                    End If

                    ' The offset moves the model's lowest node onto the storey height. With
                    ' StoreyZ 6.0 and a lowest node at 0.5, ZOffset is 5.5.
                    Blist(i).ZOffset = Blist(i).StoreyZ - ModelInfos.LevelZ

                Else
                    ImportStorey = False
                End If

                ' Skipped storeys add no AxisVM storey, so the combined model can have fewer
                ' storeys than the grid.
                If ImportStorey Then
                    ' The first storey is imported unchanged. Every storey above it gets walls and
                    ' columns reaching down by the height difference to the storey below.
                    If i > 0 Then

                        AxModel.LoadFromFile(Blist(i).StoreyModel)
                        ProgressBar1.PerformStep()

                        ' With rows at 3.0 and 6.0, delta_z is 3.0, the height given to walls and
                        ' columns that have no stiffness parameters of their own.
                        Dim delta_z As Double = Blist(i).StoreyZ - Blist(i - 1).StoreyZ
                        If Not ConvertLineSupports(delta_z) Then Exit Function
                        ProgressBar1.PerformStep()
                        If Not ConvertNodalSupports(delta_z) Then Exit Function
                        ProgressBar1.PerformStep()
                        ' The converted model goes to a copy ending in "Kopie" beside the source,
                        ' and the row now points to that copy. The source file stays untouched,
                        ' but the row's path changes for any later run.
                        Dim CopyPath As String = IO.Path.Combine(IO.Path.GetDirectoryName(Blist(i).StoreyModel), IO.Path.GetFileNameWithoutExtension(Blist(i).StoreyModel) + "Kopie.axs")
                        AxModel.SaveToFile(CopyPath, ELongBoolean.lbTrue)
                        Blist(i).StoreyModel = CopyPath

                    End If

                    ' The combined file is reloaded and the storey is imported into it, shifted up
                    ' by ZOffset.
                    ImportParam.Place.z = Blist(i).ZOffset

                    Dim answ As Boolean = AxModel.LoadFromFile(Combined)

                    AxApp.Visible = ELongBoolean.lbFalse
                    ProgressBar1.PerformStep()
                    lblprogress.Text = My.Resources.ResourceManager.GetString("str_importing_model" + ResourceEnding) + " " + Blist(i).StoreyName

                    If answ Then
                        ' A result above zero counts as success. On failure the loop only shows a
                        ' message and still adds the storey and saves.
                        Dim ImportResult As Integer = AxModel.ImportAXS(Blist(i).StoreyModel, ImportParam)
                        If Not ImportResult > 0 Then
                            MsgBox(My.Resources.ResourceManager.GetString("str_error_importing_model" + ResourceEnding) + " " + Blist(i).StoreyModel)
                        End If
                    Else
                        MsgBox(My.Resources.ResourceManager.GetString("str_error_opening_model" + ResourceEnding) + " " + Blist(i).StoreyModel)
                    End If
                    ProgressBar1.PerformStep()
                    ' Adds an AxisVM storey at the grid height, then saves so the next iteration's
                    ' reload sees this storey's import.
                    AxStoreys.Add(Blist(i).StoreyZ, Blist(i).StoreyName)
                    AxModel.SaveToFile(Combined, ELongBoolean.lbFalse)

                    AxApp.Visible = CType(-1, ELongBoolean)
                End If

            Next
            ' CheckModel loads each storey file, so a skipped last storey would otherwise be what is edited and saved.
            AxModel.LoadFromFile(Combined)

            ProgressBar1.PerformStep()
            ' Every domain in the combined model is forced to shell type, including walls made by
            ' ConvertLineSupports and domains that came from the imported files.
            Dim Count As Integer = AxDomains.Count
            For DomainID = 1 To Count
                ProgressBar1.PerformStep()
                mod2Domain = AxDomains(DomainID)
                Dim Domain_att As RSurfaceAttr
                mod2Domain.GetSurfaceAttr(Domain_att)
                Domain_att.SurfaceType = ESurfaceType.stShell
                mod2Domain.SetSurfaceAttr(Domain_att)
                Domain_att = Nothing 'delete Values
            Next
            ImportModels = True

        Catch ex As Exception
            MsgBox(My.Resources.ResourceManager.GetString("str_error_modell_import" + ResourceEnding) & " " & vbNewLine & ex.Source & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            ImportModels = False
        End Try

    End Function

    ''' <summary>
    ''' Loads the model into AxModel and returns whether all its nodes lie on one level, plus the
    ''' lowest z. It returns Nothing for a model without nodes.
    ''' </summary>
    Function CheckModel(Modelname As String) As ModelChecks
        CheckModel = New ModelChecks
        Dim answ As Boolean
        ProgressBar1.PerformStep()
        AxApp.Visible = ELongBoolean.lbFalse
        ' This replaces the model in AxModel, so callers must reload any other file they want to
        ' work on afterwards.
        answ = AxModel.LoadFromFile(Modelname)
        Dim nodecount As Double = AxNodes.Count
        If nodecount > 0 Then

            Dim level As Double()


            ' Collects the z of every node, since AxNodes is indexed from 1 and the array from 0.
            ReDim level(AxNodes.Count - 1)
            Dim max As Double
            Dim min As Double
            Dim Node As AxisVM.RPoint3d
            For i = 1 To AxNodes.Count
                AxNodes.GetNodeCoord(i, Node)
                level(i - 1) = Node.z
            Next
            max = level.Max
            min = level.Min
            Dim spread As Double = Math.Abs(max - min)

            ' A spread up to Dtol counts as one level. Nodes at 3.000 and 3.005 differ by 0.005
            ' and pass, while 3.00 and 3.02 do not.
            If spread > Dtol Then
                CheckModel.IsOneLevel = False
            Else
                CheckModel.IsOneLevel = True
            End If
            ' The lowest node height becomes the reference that ImportModels subtracts from the
            ' storey height.
            CheckModel.LevelZ = level.Min
            AxApp.Visible = ELongBoolean.lbFalse
        Else
            ' An empty model is reported by name and returns Nothing, which ImportModels treats as
            ' a storey to skip.
            MsgBox(My.Resources.ResourceManager.GetString("str_das_modell" + ResourceEnding) & " " & Modelname & " " & My.Resources.ResourceManager.GetString("str_ist_leer" + ResourceEnding))
            CheckModel = Nothing
        End If
    End Function

    ''' <summary>
    ''' Replaces each line support of the loaded model by a shell wall hanging below its line, with
    ''' hinges on its top and bottom edges, then deletes the support. It returns False only when an
    ''' exception is raised.
    ''' </summary>
    Function ConvertLineSupports(storyheight As Double) As Boolean
        Try
            Dim LineSupports As AxisVM.AxisVMLineSupports
            LineSupports = AxModel.LineSupports
            Dim LS As AxisVM.AxisVMLineSupport
            Dim i, j As Integer
            Dim Line As AxisVM.AxisVMLine
            Dim LSstiffness As RLineSupportStiffParams
            Dim LineGeom As RLineGeomData


            ' Existing meshes are removed first, since lines and domains are added below.
            AxDomains.DeleteAllMeshes()
            If LineSupports.Count > 0 Then

                i = 1

                ' The count is re-read each pass because supports are deleted inside the loop.
                While i <= LineSupports.Count
                    LS = LineSupports.Item(i)
                    ProgressBar1.PerformStep()
                    lblprogress.Text = My.Resources.ResourceManager.GetString("str_converting_line_support" + ResourceEnding) + " " & i
                    ' A support without stiffness parameters becomes a wall only when the
                    ' standard-wall setting is on and a wall material can be added. Otherwise it
                    ' is left as it is and the loop moves on.
                    If LineSupports.get_HaveStiffnessCalcParams(i) = ELongBoolean.lbFalse Then
                        If My.Settings.UseStdWall = True Then
                            ' The wall material is added from the catalog once per loaded model
                            ' and its id is reused for every later support.
                            If stdWMid <= 0 Then
                                If My.Settings.WallThickness > 0 And My.Settings.WallMaterialDesignCode <> False And My.Settings.WallMaterialName <> "" Then
                                    stdWMid = AxMaterials.AddFromCatalog(My.Settings.WallMaterialDesignCode, My.Settings.WallMaterialName)
                                End If
                            End If
                            If stdWMid > 0 Then
                                ' The wall thickness setting is divided by 1000 before use, and
                                ' the wall height is the storey height passed in.
                                LSstiffness.Bottom.WallThickness = My.Settings.WallThickness / 1000
                                LSstiffness.Bottom.CalcParams.EndReleaseXBottom = My.Settings.StdWGU
                                LSstiffness.Bottom.CalcParams.EndReleaseXTop = My.Settings.StdWGO
                                LSstiffness.Bottom.CalcParams.MaterialId = stdWMid
                                LSstiffness.Bottom.CalcParams.Height = storyheight
                            Else
                                i += 1
                                Continue While
                            End If
                        Else
                            i += 1
                            Continue While
                        End If
                    Else
                        ' With stored parameters, the support's own height, thickness, material
                        ' and releases are used, and storeyheight is ignored. A negative result
                        ' ends the loop but still returns True.
                        Dim Anwort As Integer
                        Anwort = LS.GetStiffnessCalcParams(LSstiffness)

                        If Anwort < 0 Then
                            MsgBox(My.Resources.ResourceManager.GetString("str_error_reading_support_properties" + ResourceEnding))
                            Exit While
                        End If

                    End If
                    ' The support's line is the wall's top edge: start node aa and end node bb.
                    j = LS.LineId

                    Line = AxLines.Item(j)
                    Dim aa, bb, cc, dd As Integer
                    aa = Line.StartNode
                    bb = Line.EndNode
                    Dim bottomstartpoint As RPoint3d
                    Dim bottomendpoint As RPoint3d
                    Dim bottombottomstartpoint As RPoint3d
                    Dim bottombottomendpoint As RPoint3d
                    Dim Answer As Integer = AxNodes.GetNodeCoord(aa, bottomstartpoint)
                    If Answer > 0 Then
                        Answer = AxNodes.GetNodeCoord(bb, bottomendpoint)
                        If Answer > 0 Then

                            ' The two lower corners lie straight below the line ends by the wall
                            ' height. With an end node at z 6.0 and height 3.0, the lower corner
                            ' is at z 3.0.
                            bottombottomendpoint.x = bottomendpoint.x
                            bottombottomendpoint.y = bottomendpoint.y
                            bottombottomendpoint.z = bottomendpoint.z - LSstiffness.Bottom.CalcParams.Height
                            bottombottomstartpoint.x = bottomstartpoint.x
                            bottombottomstartpoint.y = bottomstartpoint.y
                            bottombottomstartpoint.z = bottomstartpoint.z - LSstiffness.Bottom.CalcParams.Height

                            ' A node already within Dtol of the lower corner is reused, so walls
                            ' that meet at a corner share one node.
                            cc = AxNodes.IndexOf(bottombottomendpoint.x, bottombottomendpoint.y, bottombottomendpoint.z, Dtol, 1)

                            If cc <= 0 Then cc = AxNodes.Add(bottombottomendpoint.x, bottombottomendpoint.y, bottombottomendpoint.z)

                            dd = AxNodes.IndexOf(bottombottomstartpoint.x, bottombottomstartpoint.y, bottombottomstartpoint.z, Dtol, 1)
                            If dd <= 0 Then dd = AxNodes.Add(bottombottomstartpoint.x, bottombottomstartpoint.y, bottombottomstartpoint.z)


                            ' Three lines close the wall outline bb-cc, cc-dd, dd-aa together with
                            ' the support line. Each is reused when it already exists between the
                            ' same nodes.
                            Dim LineBoH As Integer = AxLines.IndexOf(bb, cc)
                            If LineBoH <= 0 Then LineBoH = AxLines.Add(bb, cc, 0, LineGeom)
                            Dim LineQuer As Integer = AxLines.IndexOf(cc, dd)
                            If LineQuer <= 0 Then LineQuer = AxLines.Add(cc, dd, 0, LineGeom)
                            Dim LineBoU As Integer = AxLines.IndexOf(dd, aa)
                            If LineBoU <= 0 Then LineBoU = AxLines.Add(dd, aa, 0, LineGeom)

                            ' Wall attributes take material and thickness from the stiffness
                            ' parameters.
                            Dim domain_att As RSurfaceAttr
                            domain_att.MaterialId = LSstiffness.Bottom.CalcParams.MaterialId
                            domain_att.SurfaceType = ESurfaceType.stShell
                            domain_att.Thickness = LSstiffness.Bottom.WallThickness
                            ' Only the four outline lines are selected, and their ids become the
                            ' domain boundary.
                            AxModel.SelectAll(ELongBoolean.lbFalse)
                            AxModel.Refresh()
                            AxLines.set_Selected(j, ELongBoolean.lbTrue)
                            AxLines.set_Selected(LineBoH, ELongBoolean.lbTrue)
                            AxLines.set_Selected(LineQuer, ELongBoolean.lbTrue)
                            AxLines.set_Selected(LineBoU, ELongBoolean.lbTrue)
                            AxModel.Refresh()
                            Dim selectedlines As Array = Nothing
                            AxLines.GetSelectedItemIds(selectedlines)
                            Dim domainid As Integer = AxDomains.Add(selectedlines, domain_att)
                            If domainid > 0 Then
                                ' The bottom edge (cc-dd) gets a hinge whose rotational
                                ' stiffnesses are 10 when the bottom release is set and 100000000
                                ' otherwise. Translational stiffnesses are always 100000000.
                                Dim hinge As AxisVM.REdgeConnectionRec

                                ' Taken  Place hinge between Domain And Line
                                If LSstiffness.Bottom.CalcParams.EndReleaseXBottom = ELongBoolean.lbTrue Then
                                    hinge.DomainId = domainid
                                    hinge.LineId = LineQuer
                                    hinge.Stiffnesses.x = 100000000
                                    hinge.Stiffnesses.y = 100000000
                                    hinge.Stiffnesses.z = 100000000
                                    hinge.Stiffnesses.xx = 10
                                    hinge.Stiffnesses.yy = 10
                                    hinge.Stiffnesses.zz = 10

                                Else
                                    hinge.DomainId = domainid
                                    hinge.LineId = LineQuer
                                    hinge.Stiffnesses.x = 100000000
                                    hinge.Stiffnesses.y = 100000000
                                    hinge.Stiffnesses.z = 100000000
                                    hinge.Stiffnesses.xx = 100000000
                                    hinge.Stiffnesses.yy = 100000000
                                    hinge.Stiffnesses.zz = 100000000

                                End If
                                AxEdgeHinges.Add(hinge)

                                ' The top edge (the support line) gets a hinge the same way, based
                                ' on the top release flag.
                                If LSstiffness.Bottom.CalcParams.EndReleaseXTop = ELongBoolean.lbTrue Then
                                    hinge.DomainId = domainid
                                    hinge.LineId = j
                                    hinge.Stiffnesses.x = 100000000
                                    hinge.Stiffnesses.y = 100000000
                                    hinge.Stiffnesses.z = 100000000
                                    hinge.Stiffnesses.xx = 10
                                    hinge.Stiffnesses.yy = 10
                                    hinge.Stiffnesses.zz = 10
                                Else
                                    hinge.DomainId = domainid
                                    hinge.LineId = j
                                    hinge.Stiffnesses.x = 100000000
                                    hinge.Stiffnesses.y = 100000000
                                    hinge.Stiffnesses.z = 100000000
                                    hinge.Stiffnesses.xx = 100000000
                                    hinge.Stiffnesses.yy = 100000000
                                    hinge.Stiffnesses.zz = 100000000


                                End If
                                AxEdgeHinges.Add(hinge)
                                ' After deleting the support, the index goes back one so the i +=
                                ' 1 below lands on the support that moved into this position.
                                LineSupports.Delete(i)
                                i -= 1


                            Else
                                MsgBox(My.Resources.ResourceManager.GetString("str_error_creating_domain" + ResourceEnding))
                            End If

                        Else
                            MsgBox(My.Resources.ResourceManager.GetString("str_error_reading_node_coordinate" + ResourceEnding))
                        End If
                    Else
                        MsgBox(My.Resources.ResourceManager.GetString("str_error_reading_node_coordinate1" + ResourceEnding))
                    End If
                    ' Shared by all branches that did not use Continue While, so a failed domain
                    ' or node read still moves on to the next support.
                    i += 1

                End While
            End If
            Return True
        Catch ex As Exception
            MsgBox(My.Resources.ResourceManager.GetString("str_error_convert_line_support" + ResourceEnding) & " " & vbNewLine & ex.Source & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Replaces each nodal support of the loaded model by a beam column down by the given height
    ''' from the supported node, with end releases from the support data, then deletes the support.
    ''' It returns False only on an exception.
    ''' </summary>
    Function ConvertNodalSupports(storeyheight As Double) As Boolean
        Try
            Dim NodeSupports As AxisVM.AxisVMNodalSupports
            NodeSupports = AxModel.NodalSupports

            Dim NS As AxisVM.AxisVMNodalSupport
            Dim Knoten1 As RPoint3d

            Dim IntKnoten1 As Integer, Number As Integer, IntKnoten2 As Integer
            Dim Stiffness As RNodalSupportStiffParams
            Dim ColumnLineId As Integer, LineGeom As RLineGeomData
            Dim newLine As AxisVM.AxisVMLine
            Dim Eccentricity As RPoint3d
            Dim releases As RReleases
            Dim TrMatrix As RMatrix3x3
            Dim ref As RReference
            Dim i As Integer
            'Restraints auf Linien konvertieren
            i = 1
            ' Count is re-read each pass because supports are deleted inside the loop.
            While i <= NodeSupports.Count
                NS = NodeSupports.Item(i)
                ProgressBar1.PerformStep()
                lblprogress.Text = My.Resources.ResourceManager.GetString("str_converting_nodal_support" + ResourceEnding) + " " & i

                ' A support without stiffness parameters becomes a column only when the
                ' standard-column setting is on and both a default material and cross-section id
                ' exist. Otherwise it is skipped.
                If NodeSupports.get_HaveStiffnessCalcParams(i) = ELongBoolean.lbFalse Then
                    If My.Settings.UseStdCol = True Then
                        If stdCMid <= 0 Then
                            If My.Settings.ColMaterialDesignCode <> False And My.Settings.ColMaterialName <> "" Then
                                stdCMid = AxMaterials.AddFromCatalog(My.Settings.ColMaterialDesignCode, My.Settings.ColMaterialName)
                            End If
                        End If
                        If stdCSid <= 0 Then
                            If My.Settings.ColMaterialDesignCode <> False And My.Settings.ColMaterialName <> "" Then
                                stdCSid = AxCrossSections.AddFromCatalog(My.Settings.ColCrossSectionShape, My.Settings.ColCrossSectionName)
                            End If
                        End If
                        ' Default column releases come from the four settings, and the height is
                        ' the storey height passed in.
                        If stdCMid > 0 And stdCSid > 0 Then

                            Stiffness.Bottom.CrossSectionID = stdCSid
                            Stiffness.Bottom.EndReleaseYBottom = My.Settings.StdColGUz
                            Stiffness.Bottom.EndReleaseYTop = My.Settings.StdColGOz
                            Stiffness.Bottom.CalcParams.EndReleaseXBottom = My.Settings.StdColGUy
                            Stiffness.Bottom.CalcParams.EndReleaseXTop = My.Settings.StdColGOy
                            Stiffness.Bottom.CalcParams.Height = storeyheight
                            Stiffness.Bottom.CalcParams.MaterialId = stdCMid
                        Else
                            i = i + 1
                            Continue While
                        End If

                    Else
                        i = i + 1
                        Continue While
                    End If
                Else

                    ' With stored parameters, the support's own height, material, section and
                    ' releases are used. A result of zero or less ends the loop but still returns
                    ' True.
                    Number = NS.GetStiffnessCalcParams(Stiffness)

                    If Not Number > 0 Then
                        MsgBox(My.Resources.ResourceManager.GetString("str_error_reading_support_properties" + ResourceEnding))
                        Exit While
                    End If
                End If

                '' NodeCoordinates
                IntKnoten1 = AxNodes.GetNodeCoord(NS.NodeId, Knoten1)


                ' The lower end lies straight below the support node by the column height, and an
                ' existing node within Dtol is reused.
                If IntKnoten1 > 0 Then 'Modellelement zugewiesen

                    Knoten1.z = Knoten1.z - Stiffness.Bottom.CalcParams.Height
                    IntKnoten2 = AxNodes.IndexOf(Knoten1.x, Knoten1.y, Knoten1.z, Dtol, 1)
                    If Not IntKnoten2 > 0 Then
                        IntKnoten2 = AxNodes.Add(Knoten1.x, Knoten1.y, Knoten1.z)

                    End If


                    ' The column runs from the support node (top) to the lower node, so its start
                    ' is the top end and its end is the bottom end.
                    ColumnLineId = AxLines.IndexOf(NS.NodeId, IntKnoten2)
                    If ColumnLineId <= 0 Then
                        ColumnLineId = AxLines.Add(NS.NodeId, IntKnoten2, 0, LineGeom)
                    End If

                    If ColumnLineId > 0 Then
                        newLine = AxLines.Item(ColumnLineId)
                        ' The same cross-section is given at both ends, so the column is
                        ' prismatic, and both eccentricities stay zero.
                        newLine.DefineAsBeam(Stiffness.Bottom.CalcParams.MaterialId, Stiffness.Bottom.CrossSectionID, Stiffness.Bottom.CrossSectionID, Eccentricity, Eccentricity)

                        ' Start (top) releases come from the top flags: the Y flag sets the zz
                        ' rotation and the X flag the yy rotation, hinged when set and rigid
                        ' otherwise.
                        If Stiffness.Bottom.EndReleaseYTop = ELongBoolean.lbTrue Then
                            releases.zz.ReleaseType = EReleaseType.rtHinged
                        Else
                            releases.zz.ReleaseType = EReleaseType.rtRigid
                        End If

                        If Stiffness.Bottom.CalcParams.EndReleaseXTop = ELongBoolean.lbTrue Then
                            releases.yy.ReleaseType = EReleaseType.rtHinged
                        Else
                            releases.yy.ReleaseType = EReleaseType.rtRigid
                        End If
                        newLine.SetStartReleases(releases)

                        If Stiffness.Bottom.EndReleaseYBottom = ELongBoolean.lbTrue Then
                            releases.zz.ReleaseType = EReleaseType.rtHinged
                        Else
                            releases.zz.ReleaseType = EReleaseType.rtRigid
                        End If
                        If Stiffness.Bottom.CalcParams.EndReleaseXBottom = ELongBoolean.lbTrue Then
                            releases.yy.ReleaseType = EReleaseType.rtHinged
                        Else
                            releases.yy.ReleaseType = EReleaseType.rtRigid
                        End If
                        ' End (bottom) releases use the bottom flags in the same way.
                        newLine.SetEndReleases(releases)

                        'Lokales Koordinatensystem ändern
                        NodeSupports.GetTrMatrix(i, TrMatrix)
                        ' A new beta reference of π/2 is added for each column and assigned to it,
                        ' turning its local axes by 90 degrees about the member axis.
                        ref.ReferenceType = EReferenceType.rtBeta
                        Dim refBeta As RRefBeta
                        refBeta.Beta = Math.PI / 2
                        ref.ReferenceData.Beta = refBeta
                        Dim refno As Integer = AxReferences.Add(ref)
                        newLine.Reference = refno
                        newLine.ChangeLocalDirection()

                        ' After deleting the support, the index goes back one so the i = i + 1
                        ' below lands on the next support.
                        NodeSupports.Delete(i)
                        i = i - 1
                    Else
                        MsgBox(My.Resources.ResourceManager.GetString("str_error_creating_line" + ResourceEnding))

                    End If
                Else
                    MsgBox(My.Resources.ResourceManager.GetString("str_error_reading_node_coordinate2" + ResourceEnding))

                End If
                i = i + 1

            End While
            Return True
        Catch ex As Exception
            MsgBox(My.Resources.ResourceManager.GetString("str_error_convert_line_support" + ResourceEnding) & " " & vbNewLine & ex.Source & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Lets the user pick the target file for the combined model; a cancelled dialog leaves the
    ''' text box unchanged.
    ''' </summary>
    Private Sub BtnChooseFile_Click(sender As Object, e As EventArgs) Handles btnChooseFile.Click
        Dim FileDialog As New SaveFileDialog
        Try
            With FileDialog
                .DefaultExt = ".axs"

                .CheckPathExists = True

                Dim result As DialogResult = .ShowDialog()

                If result = System.Windows.Forms.DialogResult.OK Then
                    Me.tbModelname.Text = FileDialog.FileName
                End If
            End With
        Finally
            FileDialog.Dispose()
            FileDialog = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Only clicks in the choose-model column open a file dialog; clicks in other columns do
    ''' nothing.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If Not e Is Nothing Then
            If e.ColumnIndex = DataGridView1.Columns("clChooseModel").Index Then

                ' Starts in the last folder used, which is saved to the settings after each pick.
                Dim openDialog As New System.Windows.Forms.OpenFileDialog With {.CheckFileExists = True, .Filter = "AxisVM Model Files (*.axs)|*.axs", .InitialDirectory = My.Settings.StandardFolder, .Multiselect = False}

                Try

                    openDialog.ShowDialog()


                Finally
                    ' A cancelled dialog leaves FileName empty, so the row is not changed.
                    If openDialog.FileName <> "" Then
                        DataGridView1.Item("StoreyModelColumn", DataGridView1.CurrentRow.Index).Value = openDialog.FileName
                        DataGridView1.Item("StoreyModelShortColumn", DataGridView1.CurrentRow.Index).Value = IO.Path.GetFileNameWithoutExtension(openDialog.FileName)

                        My.Settings.StandardFolder = IO.Path.GetDirectoryName(openDialog.FileName)
                        openDialog.Dispose()
                        ' Re-enables the grid's new-row line that BtnAdd_Click turned off.
                        Blist.AllowNew = True
                    End If
                End Try



            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the settings dialog modally; the import, wall and column settings it edits are read
    ''' from My.Settings at OK time.
    ''' </summary>
    Private Sub BtnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
        Dim settingsForm As New frmSettings
        settingsForm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Owner-draws the tooltip. Text is split on backslashes into lines, which are drawn one below
    ''' the other at the heights the Popup handler used.
    ''' </summary>
    Private Sub ToolTip1_Draw(sender As Object, e As DrawToolTipEventArgs) Handles ToolTip1.Draw
        'Tooltip Color
        e.DrawBackground()
        e.DrawBorder()

        'Tooltip Font
        Dim font As New Font("Segoe UI", 8)
        Dim brush As New SolidBrush(SystemColors.ControlText)

        Dim ctrData As Control = e.AssociatedControl
        Dim strToolTipText As String = ToolTip1.GetToolTip(ctrData)
        ' A backslash in a tooltip resource acts as a line break.
        Dim strToolTipLines() As String = strToolTipText.Split("\")

        Dim szeTextBounds As New Size(0, 0)
        Dim dblLineHeights(UBound(strToolTipLines)) As Double
        Dim gfxDrawing As Graphics = e.Graphics

        For i As Integer = 0 To UBound(strToolTipLines)
            Dim szeTextLine As SizeF = TextRenderer.MeasureText(strToolTipLines(i), font)
            If szeTextLine.Width > szeTextBounds.Width Then
                szeTextBounds.Width = szeTextLine.Width
            End If
            ' Each line gets 2 pixels of extra spacing, the same as in ToolTip1_Popup, so drawing
            ' matches the size reserved there.
            dblLineHeights(i) = szeTextLine.Height + 2
        Next
        szeTextBounds.Width = szeTextBounds.Width + 3
        szeTextBounds.Height = dblLineHeights.Sum + 3

        Dim dblStrPosX As Double = 3
        Dim dblStrPosY As Double = e.Bounds.Height - szeTextBounds.Height
        For i As Integer = 0 To UBound(strToolTipLines)
            e.Graphics.DrawString(strToolTipLines(i), font, brush, dblStrPosX, dblStrPosY)
            dblStrPosY += dblLineHeights(i)
        Next

        brush.Dispose()
    End Sub

    ''' <summary>
    ''' Sizes the tooltip before it is drawn: widest line plus 3 pixels, and the sum of line heights
    ''' plus 6.
    ''' </summary>
    Private Sub ToolTip1_Popup(sender As Object, e As PopupEventArgs) Handles ToolTip1.Popup
        Dim ctrData As Control = e.AssociatedControl

        Dim strToolTipText As String = ToolTip1.GetToolTip(ctrData)
        Dim strToolTipLines() As String = strToolTipText.Split("\")

        Dim dblHeight As Integer = 0
        Dim dblWidth As Integer = 0
        Dim szeTextLine As SizeF
        Dim TextFont As Font = New Font("Segoe UI", 8)
        Dim dblLineHeights(UBound(strToolTipLines)) As Double
        For i As Integer = 0 To UBound(strToolTipLines)
            szeTextLine = TextRenderer.MeasureText(strToolTipLines(i), TextFont)
            If szeTextLine.Width > dblWidth Then
                dblWidth = szeTextLine.Width
            End If
            dblLineHeights(i) = szeTextLine.Height + 2
        Next
        dblWidth = 3 + dblWidth
        dblHeight = dblLineHeights.Sum + 6

        e.ToolTipSize = New Size(dblWidth, dblHeight)
    End Sub

    ''' <summary>
    ''' Cancelling keeps focus in the box until it holds a number, which BtnAdd_Click adds to the
    ''' previous storey height.
    ''' </summary>
    Private Sub TbStandardHöhe_Validating(sender As Object, e As CancelEventArgs) Handles tbStandardHöhe.Validating
        If tbStandardHöhe.Text = "" Then e.Cancel = True
        If Not IsNumeric(tbStandardHöhe.Text) Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Shows module name, full assembly version and release notes through the shared info dialog.
    ''' </summary>
    Private Sub BtnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        AppInfo.ShowInfo(Me, My.Resources.ResourceManager.GetString("ModulName" + ResourceEnding), Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString(), My.Resources.ReleaseNotes, AxApp.FullExePath, False)
    End Sub
    ''' <summary>
    ''' Opens the support link in the default handler only when one is configured.
    ''' </summary>
    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        Dim supportLink As String = AppsResourceManager.GetSupportLink
        If supportLink <> "" Then Process.Start(supportLink)
    End Sub


    ''' <summary>
    ''' Widens the info button border while the mouse is over it; the leave handler below restores
    ''' it.
    ''' </summary>
    Private Sub BtnInfo_MouseEnter(sender As Object, e As EventArgs)
        btnInfo.FlatAppearance.BorderSize = 2
    End Sub
    Private Sub BtnInfo_MouseLeave(sender As Object, e As EventArgs)
        btnInfo.FlatAppearance.BorderSize = 1
    End Sub

    Private Sub ProgressBar1_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Maps the combo index to a resource suffix, then reloads all captions. Indices 0, 1, 3, 4 and
    ''' 5 pick German, French, Czech, Slovak and Polish, and any other index, including 2, picks
    ''' English.
    ''' </summary>
    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged
        If cbSprache.SelectedIndex = 0 Then
            ResourceEnding = "_DE"
        ElseIf cbSprache.SelectedIndex = 1 Then
            ResourceEnding = "_FR"
        ElseIf cbSprache.SelectedIndex = 3 Then
            ResourceEnding = "_CZ"
        ElseIf cbSprache.SelectedIndex = 4 Then
            ResourceEnding = "_SK"
        ElseIf cbSprache.SelectedIndex = 5 Then
            ResourceEnding = "_PL"
        Else
            ResourceEnding = "_EN"
        End If
        LoadMaskTexts()

    End Sub

End Class
