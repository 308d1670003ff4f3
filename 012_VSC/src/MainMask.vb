' Runs an iterative check on selected concrete slabs of an AxisVM model. Mesh surfaces for which
' the shear test holds are switched to a copy of their material with density and stiffness scaled
' by the form's factors, and the model is recalculated until the number of switches levels off.
' InitializeAxisVM must run first, because the form load and every handler use the handles it
' binds. btnStart_Click records each slab's surfaces in Surfaces and its materials in
' MaterialCorrespondences, then loops ReadResultsForHollowCores, ChangeMaterial and RunCalculation
' on a temporary working copy. FinalizeApp reloads the user's file, applies the result as
' materials or background layers, and stores savedDataVSC as JSON in the model so ResetSlab can
' undo a check later.
Imports AxisVM
Imports System.Convert
Imports Welravik.Apps.Core
Imports Newtonsoft.Json
Imports System.IO

Public Class MainMask

    ''' <summary>
    ''' Language code passed to Translation.GetText for every text. It is replaced by
    ''' InitializeAxisVM from the model's program language and by the language combo box, and it is
    ''' shared by all instances.
    ''' </summary>
    Public Shared ResourceEnding As String = "DE"

    ' AxisVM related variables
    Dim AxApp As AxisVMApplication
    ''' <summary>
    ''' Handles into the first model of the attached application, all filled by InitializeAxisVM.
    ''' CheckLicense and Form1_Load already need AxApp and AxDomains.
    ''' </summary>
    Public AxModels As AxisVMModels
    Public AxModel As AxisVMModel
    Dim AxWindows As AxisVMWindows
    Dim AxCatalog As AxisVMCatalog
    Public AxDomains As AxisVMDomains
    Dim AxSurfaces As AxisVMSurfaces
    Dim AxCalculation As AxisVMCalculation
    Dim AxMaterials As AxisVMMaterials
    Dim AxResults As AxisVMResults
    Dim AxForces As AxisVMForces
    Dim AxNodes As AxisVMNodes

    ' AxisVM state and result variables
    Dim ExtDispParams As RExtendedDisplayParameters_V153
    ''' <summary>
    ''' Set from the active window's display type. Only the linear display counts as linear; every
    ''' other display type is counted as nonlinear static.
    ''' </summary>
    Dim AnalysisType As EAnalysisType
    Dim AnalysisTypeVibration As EAnalysisType
    ''' <summary>
    ''' Filled together with ExtDispParams from the active window. ReadResultsForHollowCores uses it
    ''' as a load case id, as a load combination id, or as an index for Envelopes.get_EnvelopeUID,
    ''' depending on ExtDispParams.ResultsType.
    ''' </summary>
    Dim SelLoadCaseCombEnvID As Integer
    Dim ModelName As String
    ''' <summary>
    ''' Kept so RunVibration can rerun the vibration analysis after each model change. The case is
    ''' stored as a UID and a flag, because the combined index, where combinations follow all load
    ''' cases, can shift when cases are added or removed.
    ''' </summary>
    Dim vibParams As RVibration
    Dim VibLoadCaseorCombUID As Integer
    Dim VibLoadCase As Boolean = True
    ''' <summary>
    ''' Set only when linear vibration results existed at the start of a check. From then on,
    ''' RunCalculation reruns vibration before each linear analysis.
    ''' </summary>
    Dim hasVibration As Boolean = False

    ' Geometry structure variables
    Dim Surfaces As List(Of SurfaceInfo) = New List(Of SurfaceInfo)
    ''' <summary>
    ''' Surfaces holds one entry per mesh surface of each checked slab, keyed by UIDs.
    ''' MaterialCorrespondences pairs each distinct original concrete material with its hollow core
    ''' copy. Both are cleared only when a check starts, so FinalizeApp still sees the last check's
    ''' entries during a Reset.
    ''' </summary>
    Dim MaterialCorrespondences As List(Of MaterialCorrespondence) = New List(Of MaterialCorrespondence)

    ' Program variables
    Dim SelectedSlabsIds As Array
    ''' <summary>
    ''' Raised around programmatic changes of cbSprache so its SelectedIndexChanged handler does not
    ''' reload the texts.
    ''' </summary>
    Dim changefromcode As Boolean = False
    ''' <summary>
    ''' Count and ids of selected slabs are read only in Form1_Load, and SelectedSlabsIds is read
    ''' from index 1 upward. Later selection changes in AxisVM do not reach the check or Reset.
    ''' </summary>
    Dim NumberOfSelectedDomains As Integer
    Public Modul As String = "VSC"
    ''' <summary>
    ''' The major version appears in the title and is passed to the license check; the minor version
    ''' is used only in the title.
    ''' </summary>
    Public Version As Integer = Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major
    Dim SubVersion As Integer = Reflection.Assembly.GetExecutingAssembly.GetName.Version.Minor
    ''' <summary>
    ''' Persisted state that InitializeAxisVM reads from the model's global data key "VSC" and
    ''' FinalizeApp writes back. It holds, per slab, the original material and the hollow core
    ''' surface UIDs, plus the last three form values. It stays Nothing until a check creates it
    ''' when the model had no stored data.
    ''' </summary>
    Dim savedDataVSC As SavedData
    Public Dongle As Integer

    ''' <summary>
    ''' Relies on InitializeAxisVM having run. The selection read here is what both the check and
    ''' Reset work on.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CheckLicense()
        LoadTexts()
        NumberOfSelectedDomains = AxDomains.GetSelectedSlabIds(SelectedSlabsIds)   'Get number of selected slabs
    End Sub

    ''' <summary>
    ''' Applies the current ResourceEnding to the title and captions. It runs at load and again on
    ''' each language switch, so a new caption must be added here to follow the switch.
    ''' </summary>
    Public Sub LoadTexts()
        Text = Translation.GetText("AppName", ResourceEnding) & " " & CStr(Version) & "." & CStr(SubVersion)
        lblRho.Text = Translation.GetText("RhoReduction", ResourceEnding)
        lblVed.Text = Translation.GetText("VedLimit", ResourceEnding)
        lblStiffness.Text = Translation.GetText("StiffnessReduction", ResourceEnding)
        btnStart.Text = Translation.GetText("CheckSlab", ResourceEnding)
        ToolTip1.SetToolTip(pbcydeto, Translation.GetText("cydeto", ResourceEnding))
        btnReset.Text = Translation.GetText("Reset", ResourceEnding)
        rbHF.Text = Translation.GetText("BackgroundLayer", ResourceEnding)
        rbFE.Text = Translation.GetText("FiniteElement", ResourceEnding)
        lblResults.Text = Translation.GetText("ResultsAs", ResourceEnding)
    End Sub

    ''' <summary>
    ''' Reads license data through GetMaterialNames with a fixed argument. When element 3 of the
    ''' returned array is 3 or 4, nothing further is checked. Otherwise, AxisVM versions below 16
    ''' close the form, and newer ones pass element 1 to LicenseCheck.IsLicenseOK together with the
    ''' module name, the major version and the plugin folder.
    ''' </summary>
    Private Sub CheckLicense()
        Dim catalog As AxisVMCatalog = AxApp.Catalog
        Dim nationalDesignCodes As Array
        Dim r As Long = catalog.GetMaterialNames(-84542731, nationalDesignCodes)  'Get AxisVM versions, in which license is enabled
        If nationalDesignCodes(3) = 3 Or nationalDesignCodes(3) = 4 Then
            ' A license is existent
        Else
            ' Takes the first two characters of the version text, so "17.1" gives 17. CInt throws
            ' if those characters are not numeric.
            Dim axisversion As String = AxApp.Version.Substring(0, 2)  'Get AxisVM version 

            If CInt(axisversion) < 16 Then                  'Check AxisVM version
                MsgBox(Translation.GetText("ErrorAxisVMVersion", ResourceEnding))
                ' Lets AxisVM close once the last reference to it is released, then closes this
                ' form.
                AxApp.CloseOnLastReleased = CType(1, ELongBoolean)
                Me.Close()
            Else
                Dongle = nationalDesignCodes(1)
                Dim LicVer As String = nationalDesignCodes(2)
                ' Builds the Plugins folder beside the AxisVM executable, with a trailing
                ' backslash.
                Dim pluginPath As String = IO.Path.GetDirectoryName(AxApp.FullExePath) & "\Plugins\"

                If Not LicenseCheck.IsLicenseOK(Dongle, Modul, Version, pluginPath) Then
                    If Dongle = 4215 Or Dongle = 5560 Then
                    Else
                        MsgBox(Translation.GetText("NoLicense", ResourceEnding))
                        Me.Close()
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Must be called by the host before the form is shown. It binds the first model of the
    ''' collection, sets the language from the model, and restores the stored factors into the form,
    ''' overwriting the designer defaults.
    ''' </summary>
    Public Sub InitializeAxisVM(_AxApp As AxisVMApplication)
        AxApp = _AxApp
        AxModels = AxApp.Models
        AxModel = AxModels(1)
        AxWindows = AxModel.Windows
        AxCatalog = AxApp.Catalog
        AxDomains = AxModel.Domains
        AxSurfaces = AxModel.Surfaces
        AxMaterials = AxModel.Materials
        AxResults = AxModel.Results
        AxForces = AxResults.Forces
        AxCalculation = AxModel.Calculation
        AxNodes = AxModel.Nodes

        ' Initialize Translation module
        ResourceEnding = Translation.getLanguage(AxModel.Settings.ProgramLanguage)
        ' The flag keeps this programmatic selection from triggering LoadTexts in the handler; the
        ' texts are loaded in Form1_Load instead.
        changefromcode = True
        cbSprache.SelectedItem = ResourceEnding
        changefromcode = False

        ' Saved Global Data 
        Dim jsonstring As String = GetModelAPIData("VSC")
        ' An empty string means no stored data or a read error; GetModelAPIData has already shown
        ' a message for the error cases.
        If jsonstring <> "" Then
            Try
                ' The JSON text "null" deserialises to Nothing, which leaves the form values
                ' unchanged. A stored value outside a NumericUpDown's Minimum and Maximum makes
                ' its setter throw, and the catch shows that message.
                savedDataVSC = JsonConvert.DeserializeObject(Of SavedData)(jsonstring)
                If savedDataVSC IsNot Nothing Then
                    nudRho.Value = savedDataVSC.RhoRed
                    nudSteifigkeit.Value = savedDataVSC.StiffRed
                    nudVed.Value = savedDataVSC.VedLimit
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Deletes the key first so SetAPIGlobalData can write it again without a name clash. The text
    ''' is stored as ASCII bytes, so non-ASCII characters become '?'. Only the listed return codes
    ''' produce a message; any other code passes silently.
    ''' </summary>
    Sub SetModelAPIData(Key As String, Value As String)
        AxModel.DeleteAPIGlobalData(Key)
        Dim r As Integer = AxModel.SetAPIGlobalData(Key, System.Text.Encoding.ASCII.GetBytes(Value))
        If r = EModelError.meCannotSaveGlobalData Then
            MessageBox.Show("Cannot save global data")
        ElseIf r = EModelError.meInvalidOrEmptyGlobalData Then
            MessageBox.Show("Invalid or empty global data")
        ElseIf r = EModelError.meDataNameAlreadyExists Then
            MessageBox.Show("Data name already exists")
        ElseIf r = EModelError.meInvalidDataName Then
            MessageBox.Show("Invalid data name")
        ElseIf r = EGeneralError.errDatabaseNotReady Then
            MessageBox.Show("Database not ready")
        End If
    End Sub

    ''' <summary>
    ''' Returns "" for each handled error code so callers can test for emptiness. On any other code,
    ''' the returned untyped array is copied into a Byte array and decoded with the system's default
    ''' encoding.
    ''' </summary>
    Function GetModelAPIData(Key As String) As String
        Dim data As Array = Nothing
        Dim r As EModelError = AxModel.GetAPIGlobalData(Key, data)
        If r = EModelError.meCannotReadGlobalData Then
            MessageBox.Show("Cannot read global data")
            Return ""
        ElseIf r = EModelError.meGlobalDataNotFound Then
            Return ""
        ElseIf r = EModelError.meInvalidDataName Then
            MessageBox.Show("Data name is invalid")
            Return ""
        ElseIf r = EGeneralError.errDatabaseNotReady Then
            MessageBox.Show("Database not ready")
            Return ""
        End If

        ' VB array bounds are upper indexes, so data.Length - 1 gives exactly data.Length bytes
        ' for CopyTo.
        Dim dataArray((data.Length - 1)) As Byte
        data.CopyTo(dataArray, 0)
        Return System.Text.Encoding.Default.GetString(dataArray)

    End Function

    ''' <summary>
    ''' Every exit jumps to EndSub. The exits after the working copy is saved call FinalizeApp
    ''' first, so the user's file is reloaded and AxisVM is shown again.
    ''' </summary>
    Private Sub btnStart_Click(sender As System.Object, e As System.EventArgs) Handles btnStart.Click

        ' *** Define AxisVM related variables ***
        Dim actwindow As AxisVMWindow = AxModel.Windows.ActiveWindow
        ' A negative return means the active window has no readable results; the check stops
        ' before anything in the model is changed.
        Dim r As Integer = actwindow.GetStaticDisplayParameters_V153(ExtDispParams, SelLoadCaseCombEnvID, Nothing)
        If r < 0 Then                                                                    'Check if results are available 
            MsgBox(Translation.GetText("CantReadResults", ResourceEnding), MsgBoxStyle.Critical)
            GoTo EndSub
        End If

        If ExtDispParams.DisplayAnalysisType = EDisplayAnalysisType.datLinear Then     'Check if static calculation has been done 
            AnalysisType = EAnalysisType.atLinearStatic
        Else : AnalysisType = EAnalysisType.atNonLinearStatic
        End If

        ' When no result cases of the counted type exist, a calculation runs first; if it fails,
        ' the check ends here.
        If AxResults.get_ResultCaseCount(AnalysisType) <= 0 Then
            If Not RunCalculation() Then
                GoTo EndSub
            End If
        End If

        ' Check vibration analysis
        If AxResults.get_ResultCaseCount(EAnalysisType.atLinearVibration) > 0 Then
            hasVibration = True
            ' Only the first vibration case's parameters are read. Its LoadCase lies in a combined
            ' numbering where load cases come first: with 4 load cases, a value of 6 means
            ' combination 2, which is then stored by its UID.
            AxResults.GetVibrationParameters(1, vibParams)
            If vibParams.LoadCase <= AxModel.LoadCases.Count Then
                VibLoadCase = True
                VibLoadCaseorCombUID = AxModel.LoadCases.get_UID(vibParams.LoadCase)
            Else
                VibLoadCase = False
                VibLoadCaseorCombUID = AxModel.LoadCombinations.get_UID(vibParams.LoadCase - AxModel.LoadCases.Count)
            End If
        End If

        ' AxisVM is hidden while the model is edited repeatedly. Because all work runs on the UI
        ' thread, DoEvents and Refresh calls are what let the progress bar paint.
        AxApp.Visible = ELongBoolean.lbFalse                                            'Hide AxisVM and show progress bar
        ProgressBar1.Visible = True
        ProgressBar1.Refresh()
        Application.DoEvents()
        Cursor = Cursors.WaitCursor

        ' *** Prepare and protect Main Model ***
        AxModel.SaveUndo(Translation.GetText("MsgUndo", ResourceEnding))   'Save undo step 

        ' ModelName keeps the user's file before SaveToFile moves work to a temporary copy with a
        ' fixed name. FinalizeApp loads ModelName back, so the rounds below only edit that copy.
        ModelName = AxModel.FileName
        AxModel.SaveToFile(Path.GetTempPath & "vcs.axs", ELongBoolean.lbTrue)

        ' Created on the first check of a model without stored data; from here on, SavedSlabs
        ' collects each checked slab.
        If savedDataVSC Is Nothing Then savedDataVSC = New SavedData

        ' *** Message box info *** 
        If My.Settings.ShowMessage Then
            ' Shown until the user ticks the box. The setting is saved at once, so later sessions
            ' skip the dialog.
            Dim msg As New msgBoxHinweis
            msg.lblHinweis.Text = Translation.GetText("ErrorMessagesAreSkipped", ResourceEnding)
            msg.cbNotShow.Text = Translation.GetText("DontShowMessage", ResourceEnding)
            msg.TopMost = True
            msg.ShowDialog()
            If msg.cbNotShow.Checked Then
                My.Settings.ShowMessage = False
                My.Settings.Save()
            End If
        End If

        ' A new check collects its surfaces and materials afresh.
        Surfaces.Clear()
        MaterialCorrespondences.Clear()

        ' *** Delete non-hollow cores from the domain selection ***
        For i = 1 To NumberOfSelectedDomains
            Dim Domain0 As AxisVMDomain
            Dim S0Attr As RSurfaceAttr
            ' Each selected slab is first restored from an earlier check, if stored data exists,
            ' so a repeated check starts from the slab's own material rather than from hollow core
            ' surfaces.
            ResetSlab(SelectedSlabsIds(i))           ' Reset slabs

            ProgressBar1.Refresh()
            Application.DoEvents()

            ' SelectedSlabsIds holds domain indexes. The stored data below uses UIDs instead, and
            ' later lookups turn them back into indexes with get_IndexOfUID.
            Domain0 = AxDomains.Item(SelectedSlabsIds(i))            'Loop over all slabs in model (only if selected)
            Dim RF As Integer = Domain0.GetSurfaceAttr(S0Attr)
            ' A positive return means the attributes were read. Any other return stops the whole
            ' check and reloads the user's file.
            If RF > 0 Then

                Dim Material0 = AxMaterials.Item(S0Attr.MaterialId)
                ' A non-concrete slab only gets a message; the loop continues with the next slab,
                ' and the skipped slab adds no surfaces.
                If Material0.MaterialType = EMaterialType.mtConcrete Then

                    ' ** Save original domain/material data in savedData **
                    If savedDataVSC.SavedSlabs.Find(Function(x) x.SlabUID = Domain0.UID) Is Nothing Then savedDataVSC.SavedSlabs.Add(New SlabInfo(Domain0.UID, Material0.UID))

                    ' A slab enters SavedSlabs only once, keeping the material from its first
                    ' check. Materials are deduplicated the same way, so two slabs with the same
                    ' material share one correspondence.
                    If MaterialCorrespondences.Find(Function(x) x.OriginalMaterialUID = Material0.UID) Is Nothing Then MaterialCorrespondences.Add(New MaterialCorrespondence(Material0.UID))

                    ' A slab without a mesh has no surfaces to test, so the whole check stops
                    ' instead of skipping that slab.
                    If Domain0.MeshExists = ELongBoolean.lbFalse Then
                        MsgBox(Translation.GetText("DomainNoMesh", ResourceEnding), MsgBoxStyle.OkOnly)
                        FinalizeApp()
                        GoTo EndSub
                    Else
                        ' *** Save information about surfaces in current domain, extract required information ***
                        Dim MeshSurfaceIds = Domain0.MeshSurfaceIds
                        ' Each mesh surface gets one SurfaceInfo carrying the slab's material UID
                        ' and domain UID. Both UIDs come from the domain, so they are equal for
                        ' every surface of the slab.
                        For Each meshsurface In MeshSurfaceIds
                            Dim SurfaceSavedUID As Integer = AxSurfaces.get_UID(meshsurface)
                            Dim MaterialSavedUID As Integer = AxMaterials.get_UID(S0Attr.MaterialId)
                            Dim DomainSavedUID As Integer = AxDomains.get_UID(SelectedSlabsIds(i))
                            Surfaces.Add(New SurfaceInfo(SurfaceSavedUID, MaterialSavedUID, DomainSavedUID))
                        Next
                    End If

                Else : MsgBox(Translation.GetText("DomainNotConcrete", ResourceEnding), MsgBoxStyle.OkOnly)
                End If
            Else
                MsgBox(Translation.GetText("Error", ResourceEnding), MsgBoxStyle.OkOnly)
                FinalizeApp()
                GoTo EndSub
            End If
        Next

        ' Needs MaterialCorrespondences filled. It sets HollowCoreMaterialUID, which
        ' ChangeMaterial relies on. Without the material the check stops on the user's model; the
        ' material and layer steps are skipped, as they would need the material again.
        Try
            CreateNewMaterials()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
            FinalizeApp(True)
            GoTo EndSub
        End Try

        ' *** Iterative surface change ***
        Dim count As Integer = 0
        ' maxcount bounds the rounds before the user is asked to continue; numbToChange records
        ' the number of changed surfaces per round to detect levelling off.
        Dim maxcount As Integer = 3
        Dim numbchanged As Integer = 0
        Dim numbToChange As New List(Of Integer)

        ' Fills Ved of every SurfaceInfo from the current results before any material is changed.
        ReadResultsForHollowCores()  ' Read forces

        Dim VedLimit As Double = CDbl(nudVed.Value)

        ' When no surface's Ved exceeds the limit, the check ends here with a message, before any
        ' material is changed.
        If (From s In Surfaces Where s.Ved > VedLimit).ToList.Count = 0 Then
            MsgBox(Translation.GetText("EntireSlab", ResourceEnding), MsgBoxStyle.OkOnly)
            FinalizeApp()
            GoTo EndSub
        End If

        numbchanged = ChangeMaterial()                 ' Change the materials in the forces excess areas
        numbToChange.Add(numbchanged)

        ' Loops while more than 1% of the surfaces changed in the last round. With 800 surfaces,
        ' the loop stops once 8 or fewer change.
        While (count <= maxcount And numbchanged > Surfaces.Count * 0.01)
            ' Each round recalculates the changed copy, so the next read sees the forces shifted
            ' by the new stiffness.
            If Not (RunCalculation()) Then
                FinalizeApp()
                GoTo EndSub
            End If
            ReadResultsForHollowCores()                                            ' Read forces
            numbchanged = ChangeMaterial()                                         ' Change material
            numbToChange.Add(numbchanged)
            count += 1

            ' Needs three counts: the one from before the loop plus two rounds. The loop ends when
            ' neighbouring counts differ by less than 5, so 40, 37, 36 stop it while 40, 30, 28
            ' continue.
            If numbToChange.Count > 2 Then                                          ' Check if calculation is oscillating or for more than maxcount steps 
                Dim listcount As Integer = numbToChange.Count - 1
                Dim listcountminusone As Integer = numbToChange.Count - 2
                Dim listcountminustwo As Integer = numbToChange.Count - 3
                If Math.Abs(numbToChange.Item(listcount) - numbToChange.Item(listcountminusone)) < 5 And Math.Abs(numbToChange.Item(listcountminusone) - numbToChange.Item(listcountminustwo)) < 5 Then
                    Exit While
                End If
            End If

            ' Rounds run with count 0 to 3, so after the fourth round count is 4 and the user is
            ' asked. Yes resets count to 0 for four more rounds; No leaves 4, which ends the
            ' While.
            If count > maxcount Then
                Dim answer As MsgBoxResult = MsgBox(Translation.GetText("MaxNumberOfIterations", ResourceEnding), MsgBoxStyle.YesNo)     'Ask to change the material again, if maxcount is exceeded 
                If answer = MsgBoxResult.Yes Then count = 0
            End If
        End While

        ' *** Run calculation ***
        If Not (RunCalculation()) Then
            FinalizeApp()
            GoTo EndSub
        End If

        ' *** Store hollowcore surfaces for reset button ***
        Dim DomainsList As List(Of Integer) = (From s In Surfaces Select s.OriginalDomainUID).ToList.Distinct.ToList
        If DomainsList.Count > 0 Then
            For number = 0 To DomainsList.Count - 1
                Dim index As Integer = savedDataVSC.SavedSlabs.FindIndex(Function(x) x.SlabUID = DomainsList(number))
                Dim hollowlist As List(Of Integer) = (From p In Surfaces Where p.IsHollowCore(VedLimit) And p.OriginalDomainUID = DomainsList(number) Select p.AxisVMSurfaceUID).ToList()
                If index >= 0 Then savedDataVSC.SavedSlabs.Item(index).HollowCoreSurfaces = hollowlist
            Next
        End If

        ' The form values are stored with the slab data, so InitializeAxisVM restores them when
        ' this model is opened again.
        savedDataVSC.RhoRed = CDbl(nudRho.Value)
        savedDataVSC.StiffRed = CDbl(nudSteifigkeit.Value)
        savedDataVSC.VedLimit = CDbl(nudVed.Value)

        FinalizeApp()
EndSub:
    End Sub

    ''' <summary>
    ''' Shared ending of a check, its error exits and Reset. It drops old result layers, applies
    ''' materials or layers unless fromReset is set, shows AxisVM, writes savedDataVSC and reports.
    ''' The check's error exits also pass False, so the chosen presentation is applied from whatever
    ''' Surfaces holds at that point.
    ''' </summary>
    Sub FinalizeApp(Optional fromReset As Boolean = False)

        ' Reloading drops every edit made to the working copy. Only what follows is applied to the
        ' user's model. A Reset before any check has no working copy and ModelName is not set.
        If ModelName <> "" Then AxModel.LoadFromFile(ModelName)        ' Close hollowcore model

        ' *** Delete potential existing adftional layers ***
        For Each c As MaterialCorrespondence In MaterialCorrespondences
            ' Layers are matched by a name built from the translated layer name and the hollow
            ' core material UID. Only the first match per material is deleted.
            With AxModel.Layers
                Dim layername As String = Translation.GetText("LayerName", ResourceEnding) + " " + CStr(c.HollowCoreMaterialUID)
                Dim count = .Count
                ' The count is read once before the loop; Exit For right after the deletion keeps
                ' the loop from running on shifted indexes.
                For index As Integer = 1 To count
                    If .get_Name(index) = layername Then
                        .DeleteLayer(index)
                        Exit For
                    End If
                Next
            End With
        Next

        Dim layerNameList As List(Of String) = Nothing

        ' *** Set materials to the surfaces to make hollow cores ***
        If Not fromReset Then
            ' In finite element mode, the reloaded model gets the hollow core materials on its
            ' surfaces and is recalculated.
            If rbFE.Checked Then

                setFinalMaterial()

                RunCalculation()

            End If

            ' Runs in both modes. setBackgroundLayer removes each material's old layer, but adds
            ' new layers and returns their names only in background mode.
            layerNameList = setBackgroundLayer()                          ' *** Set the background layers ***
        End If

        ProgressBar1.Refresh()

        ' *** Calculation done  ***
        ProgressBar1.Visible = False
        AxApp.Visible = ELongBoolean.lbTrue
        Cursor = Cursors.Default
        ' Serialised on every call, Reset included. Before any check, savedDataVSC is Nothing and
        ' serialises to "null", which InitializeAxisVM later reads back as Nothing.
        Dim jsonstring As String = JsonConvert.SerializeObject(savedDataVSC)
        SetModelAPIData("VSC", jsonstring)

        Dim messageEndResult As String = Translation.GetText("Done", ResourceEnding)

        ' Layer names are listed only in background mode and only when setBackgroundLayer ran,
        ' which Reset skips.
        If rbHF.Checked And layerNameList IsNot Nothing Then
            messageEndResult = messageEndResult + vbNewLine + Translation.GetText("ResultsInformation", ResourceEnding) + String.Join(", ", layerNameList.ToArray)
        End If

        MsgBox(messageEndResult, MsgBoxStyle.OkOnly)

    End Sub

    ''' <summary>
    ''' Works on the reloaded user model and looks up each SurfaceInfo, and the domain it came from,
    ''' by UID. CreateNewMaterials runs again first, so each correspondence's HollowCoreMaterialUID
    ''' refers to a material present in this model.
    ''' </summary>
    Public Sub setFinalMaterial()

        ' *** Replaces all materials that must be changed with the hollow core material and changes the domain to surface ***

        AxModel.BeginUpdate()
        CreateNewMaterials()

        For Each Correspondence In MaterialCorrespondences
            ProgressBar1.Refresh()
            Application.DoEvents()

            For Each Surf In Surfaces
                ProgressBar1.Refresh()
                Application.DoEvents()
                Dim Surfaceindex As Integer = AxSurfaces.get_IndexOfUID(Surf.AxisVMSurfaceUID)
                Dim Surface As AxisVMSurface = AxSurfaces.Item(Surfaceindex)
                Dim SurfaceAttribute As New RSurfaceAttr
                Surface.GetSurfaceAttr(SurfaceAttribute)
                Dim Domainindex As Integer = AxDomains.get_IndexOfUID(Surf.OriginalDomainUID)
                Dim Domain As AxisVMDomain = AxDomains.Item(Domainindex)
                Dim SurfaceAttributeDomain As RSurfaceAttr
                Domain.GetSurfaceAttr(SurfaceAttributeDomain)

                ' Surf.MaterialUID is the material the last ChangeMaterial round gave the surface,
                ' either the original or the hollow core copy.
                Dim NewMaterialIndex As Integer = AxMaterials.get_IndexOfUID(Surf.MaterialUID)

                If SurfaceAttribute.MaterialId <> NewMaterialIndex Then
                    SurfaceAttribute.MaterialId = NewMaterialIndex                        'Change material
                End If

                ' A surface whose final material differs from its domain's is detached with
                ' DomainId 0; otherwise it is assigned back to its domain by the domain's index in
                ' this model.
                If NewMaterialIndex <> SurfaceAttributeDomain.MaterialId Then                    'Check if material differs from the domain
                    Surface.DomainId = 0                                                   'Set Domain ID of the surface to 0
                Else
                    Surface.DomainId = Domainindex
                End If

                Surface.SetSurfaceAttr(SurfaceAttribute)                                  'Set material and domain id to the surface
            Next
        Next

        AxModel.EndUpdate()

    End Sub

    Private Sub ResetSlab(slabid As Integer)
        ' slabid is a domain index and is matched by its UID. A slab with no saved data (none at all
        ' before a check on a model without it) is left unchanged and not recalculated.
        Dim slabInfo = savedDataVSC?.SavedSlabs.Find(Function(x) x.SlabUID = AxDomains.get_UID(slabid))

        If slabInfo IsNot Nothing Then

            AxModel.BeginUpdate()
            Dim domain As AxisVMDomain = AxDomains.Item(slabid)
            Dim originalmaterialindex = AxMaterials.get_IndexOfUID(slabInfo.OriginalMaterialUID)
            ' If the original material no longer exists, the surfaces stay as they are, but the
            ' hollow core list is still cleared below.
            If originalmaterialindex > 0 Then
                For Each hollowcore In slabInfo.HollowCoreSurfaces
                    Dim hollowcoreindex = AxSurfaces.get_IndexOfUID(hollowcore)
                    If hollowcoreindex > 0 Then
                        Dim hollowCoreSurface As AxisVMSurface = AxSurfaces.Item(hollowcoreindex)
                        ' Only detached surfaces (DomainId 0) are changed; surfaces already back
                        ' in a domain keep their state.
                        If hollowCoreSurface.DomainId = 0 Then
                            ' slabid is the domain's current index, so the surface rejoins the
                            ' slab being reset.
                            hollowCoreSurface.DomainId = slabid
                            Dim surfaceAttr As RSurfaceAttr
                            hollowCoreSurface.GetSurfaceAttr(surfaceAttr)
                            surfaceAttr.MaterialId = originalmaterialindex
                            hollowCoreSurface.SetSurfaceAttr(surfaceAttr)
                        End If
                    End If
                Next
            End If
            slabInfo.HollowCoreSurfaces.Clear()
            AxModel.EndUpdate()
            ' Recalculated so the forces read next reflect the restored material.
            RunCalculation()
        End If
    End Sub

    Private Sub SetNewDomains()
        For Each line As MaterialCorrespondence In MaterialCorrespondences

            '' *** Recreate domains at their old locations ***
            Dim allcorrespondingSurfaces As List(Of SurfaceInfo) = Surfaces.FindAll(Function(x) x.MaterialUID = line.HollowCoreMaterialUID)
            Dim allcorrespondingSurfacesSavedUID As List(Of Integer) = (From t In allcorrespondingSurfaces Select t.AxisVMSurfaceUID).ToList

            'Adding domain via first surface
            Dim SurfaceIndex As Integer = AxSurfaces.get_IndexOfUID(allcorrespondingSurfaces(0).AxisVMSurfaceUID)
            Dim Surface As AxisVMSurface = AxSurfaces.Item(SurfaceIndex)
            Dim SurfaceAttribute As RSurfaceAttr
            Surface.GetSurfaceAttr(SurfaceAttribute)

            For Each surf As SurfaceInfo In allcorrespondingSurfaces
                Dim DomainAddId As Integer = AxDomains.Add_vb(AxSurfaces.Item(AxSurfaces.get_IndexOfUID(surf.AxisVMSurfaceUID)).ContourLines, SurfaceAttribute)
            Next

        Next
    End Sub

    ''' <summary>
    ''' Saves unsaved changes to the model's current file first, which during a check is the
    ''' temporary copy. A zero from LinearAnalysis2 counts as failure and shows the error text.
    ''' btnStart_Click ends the check when this returns False.
    ''' </summary>
    Function RunCalculation() As Boolean

        Dim errortext As String = ""
        Dim errornumber As Integer

        If AxModel.NeedsSaving <> ELongBoolean.lbFalse Then
            AxModel.SaveToFile(AxModel.FileName, ELongBoolean.lbTrue)
        End If

        If hasVibration Then
            RunVibration()
        End If

        errornumber = AxCalculation.LinearAnalysis2(ECalculationUserInteraction.cuiNoUserInteractionWithAutoCorrectNoShow, ELongBoolean.lbTrue, errortext)                  'Run Calculation

        If errornumber = 0 Then                                                                       'Check calculation success 
            MsgBox(Translation.GetText("LinearAnalysisError", ResourceEnding) + vbNewLine + Translation.GetText("CorrectModel", ResourceEnding) + vbNewLine + errortext)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Rebuilds the combined index from the stored UID: with 3 load cases and the combination now
    ''' at index 2, LoadCase becomes 5. AxisVM is hidden again after the run.
    ''' </summary>
    Public Function RunVibration() As Boolean
        Dim errortext As String
        Dim vibLcc As Integer
        If VibLoadCase Then
            vibLcc = AxModel.LoadCases.get_IndexOfUID(VibLoadCaseorCombUID)
        Else
            vibLcc = AxModel.LoadCombinations.get_IndexOfUID(VibLoadCaseorCombUID) + AxModel.LoadCases.Count
        End If

        vibParams.LoadCase = vibLcc
        Dim errornumber As Integer = AxCalculation.Vibration2(vibParams, ECalculationUserInteraction.cuiNoUserInteractionWithAutoCorrectNoShow, ELongBoolean.lbTrue, errortext)
        AxApp.Visible = ELongBoolean.lbFalse
        If errornumber = 0 Then
            MsgBox(Translation.GetText("VibrationError", ResourceEnding) & vbNewLine & errortext)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' For each correspondence, the old layer with that name is removed. In background mode, a
    ''' dashed layer is added, and each surface on the hollow core material gets a filled 3D polygon
    ''' traced from its contour nodes. Returns the added layer names, or Nothing when adding a layer
    ''' fails.
    ''' </summary>
    Private Function setBackgroundLayer() As List(Of String)
        Dim layer As AxisVMLayers = AxModel.Layers
        Dim lines As AxisVMLines = AxModel.Lines
        Dim nodes As AxisVMNodes = AxModel.Nodes

        Dim LayerNameList As New List(Of String)

        For Each c As MaterialCorrespondence In MaterialCorrespondences

            Dim Layerindex As Integer = -1

            ' *** Add background layer ***

            ' Check if layer with this name already exists
            Dim layername As String = Translation.GetText("LayerName", ResourceEnding) + " " + CStr(c.HollowCoreMaterialUID)
            ' layer.Count is evaluated once when the For starts; Exit For after the deletion
            ' avoids running on shifted indexes.
            For index = 1 To layer.Count
                If layer.get_Name(index) = layername Then
                    layer.DeleteLayer(index)
                    Exit For
                End If
            Next

            If rbHF.Checked Then

                ' Create layer
                Layerindex = layer.AddLayer(layername, 2, ELayerPenStyle.lpsDash, 1.0)
                ' The name is recorded before the add is checked. On failure, returning Nothing
                ' drops the whole list, including names of layers already added.
                LayerNameList.Add(layername)

                If Layerindex < 0 Then
                    MsgBox(Translation.GetText("ErrorLayer", ResourceEnding) & " " & CStr(Layerindex))
                    Return Nothing
                Else

                    ' Selects the SurfaceInfo entries whose MaterialUID equals this
                    ' correspondence's hollow core material UID.
                    Dim allcorrespondingSurfaces As List(Of SurfaceInfo) = Surfaces.FindAll(Function(x) x.MaterialUID = c.HollowCoreMaterialUID)

                    For Each Surface In allcorrespondingSurfaces
                        ProgressBar1.Refresh()
                        Application.DoEvents()
                        Dim lines3d As AxisVMLines3d = New AxisVMLines3dClass()
                        Dim neosurfaceindex As Integer = AxSurfaces.get_IndexOfUID(Surface.AxisVMSurfaceUID)
                        Dim nodeids As Array = Nothing
                        ' Contour node ids come back in an untyped array; each id is turned into
                        ' coordinates below, in contour order.
                        Dim nodenumber As Integer = AxSurfaces.Item(neosurfaceindex).GetContourPoints(nodeids)
                        Dim nodelist As New List(Of RPoint3d)
                        For Each node In nodeids
                            Dim newpoint As RPoint3d
                            Dim a As Integer = nodes.GetNodeCoord(node, newpoint)
                            nodelist.Add(newpoint)
                        Next
                        ' Consecutive nodes form edges, and the closing edge from the last node
                        ' back to the first is added after the loop, so 4 nodes give 3 plus 1
                        ' lines. Each end is raised by 1/1000 in z so the outline sits just above
                        ' the surface plane.
                        For index = 0 To nodelist.Count - 2
                            Dim line As RLine3d = New RLine3d                                        ' *** draw lines ***
                            line = New RLine3d
                            line.LineType = ELine3dType.ltStraightLine3d
                            line.P1 = nodelist.Item(index)
                            line.P2 = nodelist.Item(index + 1)
                            line.P1.z += 1 / 1000
                            line.P2.z += 1 / 1000
                            lines3d.Add(line)
                        Next
                        Dim linelast As RLine3d = New RLine3d
                        linelast = New RLine3d
                        linelast.LineType = ELine3dType.ltStraightLine3d
                        linelast.P1 = nodelist.Item(nodelist.Count - 1)
                        linelast.P2 = nodelist.Item(0)
                        linelast.P1.z += 1 / 1000
                        linelast.P2.z += 1 / 1000
                        lines3d.Add(linelast)
                        Dim shapeAttr As RLayerShapeAttributes                                               ' *** create layer shape ***
                        shapeAttr.Colour = CLng("&hDB665C")
                        shapeAttr.LayerIndex = Layerindex
                        shapeAttr.PenStyle = ELayerPenStyle.lpsSolid
                        shapeAttr.PenWidth = 1.0
                        Dim shapeid As Integer
                        ' A shape id of 0 or less only produces a message; the remaining surfaces
                        ' are still drawn.
                        shapeid = layer.AddShape(ELayerShapeType.lst3DPolygonFilled, lines3d, shapeAttr)
                        If shapeid <= 0 Then
                            MsgBox("error adding shape " & CStr(shapeid))
                        Else
                        End If
                    Next
                End If

            End If

        Next

        Return LayerNameList

    End Function

    ''' <summary>
    ''' For each original material, the target values are the original's multiplied by the form's
    ''' factors: Rho 2500 with factor 0.7 gives 1750. An existing copy is reused if it has the
    ''' expected name and matching values, otherwise a new one is added. A failed add throws, and
    ''' btnStart_Click catches that.
    ''' </summary>
    Private Sub CreateNewMaterials()
        For Each line As MaterialCorrespondence In MaterialCorrespondences
            Dim Materialindex As Integer = AxMaterials.get_IndexOfUID(line.OriginalMaterialUID)
            Dim Material As AxisVMMaterial = AxMaterials.Item(Materialindex)
            Dim Rho As Double = Material.Rho * CDbl(nudRho.Value)
            Dim Ex As Double = Material.ex * CDbl(nudSteifigkeit.Value)
            Dim Ey As Double = Material.ey * CDbl(nudSteifigkeit.Value)
            Dim tolerance As Double = 0.001
            Dim newMaterialIndex As Integer = -1
            For count = 1 To AxMaterials.Count
                Dim MaterialCompare As AxisVMMaterial = AxMaterials.Item(count)
                ' The original itself is never taken as its own copy, even if its name and values
                ' would match.
                If MaterialCompare.UID = line.OriginalMaterialUID Then Continue For
                ' A match needs the original's name plus the translated app name, and ex, ey and
                ' Rho each within 0.001. A copy created under another language has a different
                ' name and is not reused.
                If MaterialCompare.Name = Material.Name & " " & Translation.GetText("AppName", ResourceEnding) And Math.Abs(MaterialCompare.ex - Ex) < tolerance And Math.Abs(MaterialCompare.ey - Ey) < tolerance And Math.Abs(MaterialCompare.Rho - Rho) < tolerance Then
                    ' A material with the needed parameters exists
                    newMaterialIndex = count
                    Exit For
                End If
            Next

            ' The material with the requirements does not exist 
            If newMaterialIndex < 0 Then
                ' A catalog concrete in the original's design code serves only as the base of the
                ' new entry. The properties below overwrite its values, with ex, ey and Rho scaled
                ' and the rest copied unchanged.
                newMaterialIndex = AxMaterials.AddFromCatalog(Material.NationalDesignCode, "C80/95")          ' *** Create new material *** 
                If newMaterialIndex > 0 Then
                    With AxMaterials(newMaterialIndex)
                        .NationalDesignCode = Material.NationalDesignCode
                        .NationalDesignName = Material.NationalDesignName
                        .Name = Material.Name & " " & Translation.GetText("AppName", ResourceEnding)
                        .ex = Ex
                        .ey = Ey
                        .ez = Material.ez
                        .Nux = Material.Nux
                        .nuy = Material.nuy
                        .nuz = Material.nuz
                        .Alfax = Material.Alfax
                        .Alfay = Material.Alfay
                        .Alfaz = Material.Alfaz
                        .Rho = Rho
                        .Fck = Material.Fck
                        .GammaC = Material.GammaC
                        .Fit = Material.Fit
                        .FillColour = Convert.ToUInt32("0xDB665C", 16)
                    End With
                End If

            End If


            ' Stored as a UID; ChangeMaterial and setFinalMaterial turn it back into an index with
            ' get_IndexOfUID.
            If newMaterialIndex > 0 Then line.HollowCoreMaterialUID = AxMaterials.get_UID(newMaterialIndex)
            If newMaterialIndex <= 0 Then Throw New Exception(Translation.GetText("MaterialNotAdded", ResourceEnding))

        Next

    End Sub

    ''' <summary>
    ''' Sets each SurfaceInfo's Ved to the largest absolute vSz among its centre, corner and
    ''' edge-midpoint values, taken from the result kind the user was viewing. Quadrilaterals add a
    ''' fourth corner and midpoint, and a min-max display adds both extremes. A failed read shows a
    ''' message and leaves that surface's Ved unchanged.
    ''' </summary>
    Sub ReadResultsForHollowCores()
        With AxForces
            .LoadCaseId = 1                                                        ' *** Read vertical shear from surfaces with hollow core material ***
        End With

        Dim min_max As Boolean

        For Each HCSurface In Surfaces
            ProgressBar1.Refresh()
            Application.DoEvents()
            Dim ForceInfo As New RSurfaceForces
            Dim ForceInfoMax = New RSurfaceForces


            Dim SurfaceIndex = AxSurfaces.get_IndexOfUID(HCSurface.AxisVMSurfaceUID)
            ' This first read uses load case 1, and its r is the one kept when ResultsType matches
            ' none of the branches below.
            Dim r As Integer = AxForces.SurfaceForcesByLoadCaseId(SurfaceIndex, ForceInfo)

            If ExtDispParams.ResultsType = EResultType.rtLoadCase Then                ' *** When extendedDispParams are : specified loadcase ***

                AxForces.LoadCaseId = SelLoadCaseCombEnvID
                r = AxForces.SurfaceForcesByLoadCaseId(SurfaceIndex, ForceInfo)

            ElseIf ExtDispParams.ResultsType = EResultType.rtLoadCombination Then                      ' *** When : specified loadcombination ***

                AxForces.LoadCombinationId = SelLoadCaseCombEnvID
                r = AxForces.SurfaceForcesByLoadCombinationId(SurfaceIndex, ForceInfo)

            ElseIf ExtDispParams.ResultsType = EResultType.rtEnvelope Then                   ' *** When : specified envelope ***

                ' Envelope and critical reads need the force component set. When the display shows
                ' min and max, the two extremes are read into ForceInfo and ForceInfoMax.
                AxForces.SurfaceForceComponent = ESurfaceForce.sfvSz                              ' *** envelope min. => max. of abs. value ***
                AxForces.EnvelopeUID = AxModel.Envelopes.get_EnvelopeUID(SelLoadCaseCombEnvID)

                If ExtDispParams.MinMaxType = EMinMaxType.mtMinMax Then       'Read min and max values
                    min_max = True
                Else
                    AxForces.MinMaxType = ExtDispParams.MinMaxType
                    r = AxForces.EnvelopeSurfaceForces(SurfaceIndex, ForceInfo)
                End If

                If min_max Then
                    AxForces.MinMaxType = EMinMaxType.mtMax
                    r = AxForces.EnvelopeSurfaceForces(SurfaceIndex, ForceInfo)
                    AxForces.MinMaxType = EMinMaxType.mtMin
                    r = AxForces.EnvelopeSurfaceForces(SurfaceIndex, ForceInfoMax)
                End If

            ElseIf ExtDispParams.ResultsType = EResultType.rtCritical Then                  ' *** If critical ***

                AxForces.SurfaceForceComponent = ESurfaceForce.sfvSz

                AxForces.MinMaxType = ExtDispParams.MinMaxType                                         ' *** forces only in the critical section  ***
                If ExtDispParams.MinMaxType = EMinMaxType.mtMinMax Then
                    min_max = True
                Else
                    AxForces.MinMaxType = ExtDispParams.MinMaxType
                    r = AxForces.CriticalSurfaceForces(SurfaceIndex, ForceInfo)
                End If

                If min_max Then
                    AxForces.MinMaxType = EMinMaxType.mtMax
                    r = AxForces.CriticalSurfaceForces(SurfaceIndex, ForceInfo)
                    AxForces.MinMaxType = EMinMaxType.mtMin
                    r = AxForces.CriticalSurfaceForces(SurfaceIndex, ForceInfoMax)
                End If

            End If

            If r > 0 Then
                Dim list As New List(Of Double)
                With list
                    .Add(ForceInfo.sfvCenterPoint.sfvVSz)
                    .Add(ForceInfo.sfvContourPoint1.sfvVSz)
                    .Add(ForceInfo.sfvContourPoint2.sfvVSz)
                    .Add(ForceInfo.sfvContourPoint3.sfvVSz)
                    If ForceInfo.ContourPointCount = 4 Then .Add(ForceInfo.sfvContourPoint4.sfvVSz)
                    .Add(ForceInfo.sfvContourLineMidPoint1.sfvVSz)
                    .Add(ForceInfo.sfvContourLineMidPoint2.sfvVSz)
                    .Add(ForceInfo.sfvContourLineMidPoint3.sfvVSz)
                    If ForceInfo.ContourPointCount = 4 Then .Add(ForceInfo.sfvContourLineMidPoint4.sfvVSz)
                    If min_max Then
                        .Add(ForceInfoMax.sfvCenterPoint.sfvVSz)
                        .Add(ForceInfoMax.sfvContourPoint1.sfvVSz)
                        .Add(ForceInfoMax.sfvContourPoint2.sfvVSz)
                        .Add(ForceInfoMax.sfvContourPoint3.sfvVSz)
                        If ForceInfoMax.ContourPointCount = 4 Then .Add(ForceInfoMax.sfvContourPoint4.sfvVSz)
                        .Add(ForceInfoMax.sfvContourLineMidPoint1.sfvVSz)
                        .Add(ForceInfoMax.sfvContourLineMidPoint2.sfvVSz)
                        .Add(ForceInfoMax.sfvContourLineMidPoint3.sfvVSz)
                        If ForceInfoMax.ContourPointCount = 4 Then .Add(ForceInfoMax.sfvContourLineMidPoint4.sfvVSz)
                    End If
                End With
                ' Values 12, -30 and 18 give a Ved of 30, so the sign of the shear does not
                ' matter.
                HCSurface.Ved = list.Max(Function(v) Math.Abs(v))
            Else
                MsgBox(Translation.GetText("CantReadResult", ResourceEnding), MsgBoxStyle.Exclamation)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Per correspondence, surfaces still on the original material for which IsHollowCore holds
    ''' move to the hollow core material and leave their domain. Surfaces on the hollow core
    ''' material for which it no longer holds return to the original material and domain. The
    ''' returned total of both groups over all materials is the convergence measure in
    ''' btnStart_Click.
    ''' </summary>
    Public Function ChangeMaterial() As Integer
        ' Changes the material of the surfaces with a shear force larger than the set limit

        Dim VedLimit As Double = CDbl(nudVed.Value)
        Dim nrchange As Integer = 0

        AxModel.BeginUpdate()                                                          ' Disable realtime updating
        For Each c As MaterialCorrespondence In MaterialCorrespondences

            ProgressBar1.Refresh()
            Application.DoEvents()
            ' Both lists are built before any change, so a surface moved in this pass is not moved
            ' back within the same call.
            Dim excessSurfaces As List(Of SurfaceInfo) = Surfaces.FindAll(Function(m) m.IsHollowCore(VedLimit) And m.MaterialUID = c.OriginalMaterialUID)

            Dim shearreducedsurfaces As List(Of SurfaceInfo) = Surfaces.FindAll(Function(m) Not m.IsHollowCore(VedLimit) And m.MaterialUID = c.HollowCoreMaterialUID)

            Dim hollowcorematerialindex = AxMaterials.get_IndexOfUID(c.HollowCoreMaterialUID)
            Dim originalmaterialindex = AxMaterials.get_IndexOfUID(c.OriginalMaterialUID)

            If (hollowcorematerialindex > 0 And excessSurfaces IsNot Nothing) Or (originalmaterialindex > 0 And shearreducedsurfaces IsNot Nothing) Then

                '' *** Over sheared zone has hollow core material, iterates over all surfaces with that material and updates where necessary ***
                For Each t In Surfaces
                    ProgressBar1.Refresh()
                    Application.DoEvents()

                    If excessSurfaces.Contains(t) Then
                        Dim HCsurfaceindex = AxSurfaces.get_IndexOfUID(t.AxisVMSurfaceUID)
                        Dim HCsurface As AxisVMSurface = AxSurfaces.Item(HCsurfaceindex)
                        Dim HCsurfaceAttribute As New RSurfaceAttr
                        HCsurface.GetSurfaceAttr(HCsurfaceAttribute)
                        HCsurfaceAttribute.MaterialId = hollowcorematerialindex                      'Change material
                        HCsurface.SetSurfaceAttr(HCsurfaceAttribute)                                  'Set material id to the surface
                        ' The SurfaceInfo is updated together with the AxisVM surface, so the next
                        ' round's filters see the new material.
                        t.MaterialUID = c.HollowCoreMaterialUID
                        HCsurface.DomainId = 0

                    End If

                    '' *** On the other places where possible, replace surface with no domain ***
                    If shearreducedsurfaces.Contains(t) Then
                        Dim originalsurfaceindex = AxSurfaces.get_IndexOfUID(t.AxisVMSurfaceUID)
                        Dim originalsurface As AxisVMSurface = AxSurfaces.Item(originalsurfaceindex)
                        Dim SurfaceAttribute As New RSurfaceAttr
                        originalsurface.GetSurfaceAttr(SurfaceAttribute)
                        SurfaceAttribute.MaterialId = originalmaterialindex                       'Change material
                        originalsurface.SetSurfaceAttr(SurfaceAttribute)                         'Set Parameter of surface
                        t.MaterialUID = c.OriginalMaterialUID
                        Dim domainindex As Integer = AxDomains.get_IndexOfUID(t.OriginalDomainUID)
                        originalsurface.DomainId = domainindex                                                    'New domain
                    End If
                Next

            End If

            ' Counted from the two lists, so 12 surfaces in one list and 3 in the other add 15 for
            ' this material.
            nrchange += excessSurfaces.Count
            nrchange += shearreducedsurfaces.Count

        Next

        AxModel.EndUpdate()                                                ' Enable real time updating
        Return nrchange

    End Function

    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        AppInfo.ShowInfo(Me, Translation.GetText("AppName", ResourceEnding), System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString, My.Resources.ReleaseNotes, AxApp.FullExePath, False)
    End Sub

    ''' <summary>
    ''' Restores every slab of the load-time selection from savedDataVSC, each followed by its own
    ''' recalculation in ResetSlab, and then runs FinalizeApp to persist the emptied hollow core
    ''' lists.
    ''' </summary>
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        ProgressBar1.Visible = True
        ProgressBar1.Refresh()
        Application.DoEvents()

        For i = 1 To NumberOfSelectedDomains
            ResetSlab(SelectedSlabsIds(i))
        Next

        ' Skips the material and layer steps but still reloads ModelName (once a check set it) and
        ' stores savedDataVSC.
        FinalizeApp(True)
    End Sub

    ''' <summary>
    ''' Only user changes switch the language. The selected item is used directly as the resource
    ''' ending, so each list item must be a code that Translation.GetText accepts.
    ''' </summary>
    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged
        If Not changefromcode Then
            ResourceEnding = cbSprache.SelectedItem
            LoadTexts()
        End If
    End Sub

    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        Process.Start(AppsResourceManager.GetSupportLink)
    End Sub
End Class
