' Lets the user collect masonry wall domains from the open AxisVM model, group them into stacked
' walls in TreeView1 and pass the groups on to the design step. Setup runs first. It connects to
' AxisVM and picks the language, which sets ResourceEnding for every resource lookup. It also
' records hinged domains in ArrayWallswithHinges and fills tbEH with the clamping height.
' btnWandErk_Click builds the groups by chaining domains whose bottom edge lines touch another
' domain's top edge lines, and the add, delete and move buttons edit them. Buttons that need a
' pick in AxisVM close the form with a UserResult value, and WallDefinition_Shown runs the pending
' step for the matching ...After... result. btnWallBem_Click copies the groups into
' WallDomainArrays and WallImages and opens WallList.
Imports System.ComponentModel
Imports Welravik.Apps.Core

''' <summary>
''' Form whose fields carry state between Setup, the button handlers and the round trips to AxisVM
''' that close and reopen the form.
''' </summary>
Public Class WallDefinition
    Dim LengthIdS() As Integer = {1000}

    Dim lowerBounds() As Integer = {1}
    ''' <summary>
    ''' Domain IDs whose edge connection has a rotational stiffness X of 10 or less. Setup fills it
    ''' from index 0 upward, and the unused slots keep the value 0. btnWandErk_Click and
    ''' AfterSelectionDomain test membership with Contains.
    ''' </summary>
    Dim ArrayWallswithHinges() As Integer
    ''' <summary>
    ''' AxisVM storey index at the clamping height typed in tbEH. btnWandErk_Click and
    ''' AfterSelectionDomain refresh it, and DeleteWallsNotEH only reads it, so it must be set
    ''' before that call.
    ''' </summary>
    Dim EinspannhorizontGeschoss As Integer
    ''' <summary>
    ''' False while code writes tbEH itself. ContinueSetup sets it True, and from then on every
    ''' change to tbEH asks before the wall groups are discarded.
    ''' </summary>
    Dim ChangefromUser As Boolean = False
    ''' <summary>
    ''' Loop cursors for Setup's edge-connection scan. EdgeIndex is the 1-based AxisVM index and
    ''' Wallid is the next free slot in ArrayWallswithHinges.
    ''' </summary>
    Private EdgeIndex, Wallid As Integer
    ''' <summary>
    ''' Reused record that GetRec fills for each edge connection. Setup clears it after each read.
    ''' </summary>
    Private EdgeConnectionRec As AxisVM.REdgeConnectionRec
    ''' <summary>
    ''' An underscore plus the language code, for example "_DE". It is appended to every resource
    ''' key, so "txtTitel" is looked up as "txtTitel_DE". Only cbSprache_SelectedIndexChanged sets
    ''' it.
    ''' </summary>
    Private ResourceEnding As String

    Private Sub WallDefinition_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    Private Sub WallDefinition_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' Prepares AxisVM and the form before it is shown and returns the selected language code. The
    ''' order matters: the language is chosen before any resource text is read, the updater may end
    ''' Setup early, and the model checks run before the license result decides whether the form
    ''' closes.
    ''' </summary>
    Public Function Setup() As String
        ClassAxisVMVariables.ConnectAxisVMVariables()
        ' FullExePath includes the executable name. Cutting at the last directory separator leaves
        ' only the installation folder.
        ClassAxisVMVariables.AxisVMPath = ClassAxisVMVariables.AxisApp.FullExePath
        ClassAxisVMVariables.AxisVMPath = ClassAxisVMVariables.AxisVMPath.Substring(0, ClassAxisVMVariables.AxisVMPath.LastIndexOf(IO.Path.DirectorySeparatorChar))
        ClassAxisVMVariables.AxisModel.FitInView()
        ' Saves an undo point before the plugin changes anything, for example the storeys that
        ' AutoSearch or AfterSelectionNode may add.
        ClassAxisVMVariables.AxisModel.SaveUndo("Undo")

        ' LicenseOK is tested only at the end of Setup. The updater and model checks below
        ' therefore run whatever the license state is.
        ClassAxisVMVariables.testLizenz()
        ClassAxisVMVariables.AxisCatalog = ClassAxisVMVariables.AxisApp.Catalog
        ' ReDim to Count gives Count + 1 slots, one more than the number of edge connections, so
        ' every hinged connection fits. Example: with 5 connections of which 2 are hinged, slots 0
        ' and 1 hold domain IDs and slots 2 to 5 stay 0.
        ReDim ArrayWallswithHinges(ClassAxisVMVariables.AxisEdgeConnections.Count)
        ' zu Beginn wird die Sprache festgelegt
        If ClassAxisVMVariables.AxisSettings.ProgramLanguage = AxisVM.ELanguage.lngGerman Then
            ' Changing SelectedItem raises cbSprache_SelectedIndexChanged. That handler sets
            ' ResourceEnding and relabels the controls, so every resource lookup later in Setup
            ' uses the chosen language.
            cbSprache.SelectedItem = "DE"
        ElseIf ClassAxisVMVariables.AxisSettings.ProgramLanguage = AxisVM.ELanguage.lngFrench Then
            cbSprache.SelectedItem = "FR"
        ElseIf ClassAxisVMVariables.AxisSettings.ProgramLanguage = AxisVM.ELanguage.lngBrasilianPortuguese Then
            cbSprache.SelectedItem = "PTBR"
        Else
            cbSprache.SelectedItem = "EN"
        End If

        Dim ubuntu = ClassAxisVMVariables.AxisApp.Version.Substring(0, 2)
        ' z.Bsp.: 24 aus Version "24.2301.47000.3110"

        Dim kapmo = New ModulInfo() With {
            .ModulName = "EVDELIX",
            .InstallierteVersion = New VersionInfo(ClassAxisVMVariables.Version, ClassAxisVMVariables.SubVersion, ClassAxisVMVariables.Release)
                 }
        ' AxisVMPath is rebuilt here from the executable's folder. The updater uses its
        ' "\Plugins\" subfolder.
        ClassAxisVMVariables.AxisVMPath = System.IO.Path.GetDirectoryName(ClassAxisVMVariables.AxisApp.FullExePath)
        If WelravikUpdater.CheckOnStart(ClassAxisVMVariables.AxisVMPath + "\Plugins\") Then
            ' The regular expression keeps only letters and spaces of the language code, so "PTBR"
            ' or "DE" is passed on unchanged.
            Dim updatergebnis As EUpdaterResult = WelravikUpdater.RunUpdateCheck(New List(Of ModulInfo)({kapmo}), ubuntu, ClassAxisVMVariables.Lizenznehmer, ClassAxisVMVariables.Dongle, ClassAxisVMVariables.AxisVMPath + "\Plugins\", True, System.Text.RegularExpressions.Regex.Replace(CStr(cbSprache.SelectedItem), "[^a-zA-Z ]", ""))
            ' When the updater reports an update, the form closes and Setup returns at once. The
            ' storey and license checks below are skipped.
            If updatergebnis = EUpdaterResult.urUpdate Then
                Me.Close()
                Return (cbSprache.SelectedItem)
            End If
        End If
        ' Matches the hidden AxisVM window set a few lines below. cbAxisZeigen_CheckedChanged
        ' switches both back.
        ClassAxisVMVariables.ShowAxis = False
        ' If AxisVM has no nodes yet, bolWithoutModel = True; until then, it is False
        If ClassAxisVMVariables.AxisNodes.Count = 0 Then 'there are no nodes
            ClassAxisVMVariables.bolWithoutModel = True
            btnWandErk.Enabled = False 'Button: Add Walls, if there are no nodes yet
            btnFromModel.Enabled = False 'Button: Define Base Level, if there are no nodes yet
            btnBerLo.Enabled = False 'Button: Delete Wall, if there are no nodes yet
            btnBerAdd.Enabled = False 'Button: Add Wall, if there are no nodes yet
        End If
        ' AxisVM stays hidden while the form is open unless cbAxisZeigen is ticked.
        ClassAxisVMVariables.AxisApp.Visible = AxisVM.ELongBoolean.lbFalse 'don't show AxisVM

        ' Everything inside this block needs existing nodes. A model without nodes only gets the
        ' license check below.
        If Not ClassAxisVMVariables.bolWithoutModel Then
            ' here all edge connections are checked for free rotations (due to hinges)
            ' then there will be theoretically no seismic walls
            ' for free rotation is always x.x = 2
            EdgeIndex = 1
            Wallid = 0
            ' Edge connections are indexed from 1 to Count, so the loop stops once EdgeIndex
            ' passes Count.
            Do Until EdgeIndex > ClassAxisVMVariables.AxisEdgeConnections.Count
                ClassAxisVMVariables.AxisEdgeConnections.GetRec(EdgeIndex, EdgeConnectionRec) 'EdgeConnections: x.x,y.y,z.z
                If EdgeConnectionRec.Stiffnesses.X <= 10 Then '10=elastic stiffness, <=2 = free rotation (semiconnections)
                    ' Example: if connections 2 and 4 pass the test with DomainIds 15 and 0, then
                    ' slot 0 holds 15 and slot 1 holds 0, and Wallid ends at 2.
                    ArrayWallswithHinges(Wallid) = EdgeConnectionRec.DomainId '=0 for lines
                    Wallid = Wallid + 1
                End If
                EdgeIndex = EdgeIndex + 1
                ' Clears the record so values from one connection never carry over into the next
                ' GetRec call.
                EdgeConnectionRec = Nothing
            Loop

            ' the lateral load application height is per default the uppermost level
            If ClassAxisVMVariables.AxisSeismicStoreys.Count <> 0 Then 'there is a seismic storey
                ' The default clamping height is the Z of the last seismic storey, which is read
                ' at 1-based index Count and rounded to two decimals.
                ClassAxisVMVariables.Einspannhorizont = FormatNumber( _
                    ClassAxisVMVariables.AxisSeismicStoreys.get_LevelZ(ClassAxisVMVariables.AxisSeismicStoreys.Count), 2)
            Else
                ClassAxisVMVariables.Einspannhorizont = 0
            End If

            ' Writing tbEH raises tbEH_TextChanged. ChangefromUser is still False at this point,
            ' so the value is only copied back into Einspannhorizont and no confirmation is asked.
            tbEH.Text = ClassAxisVMVariables.Einspannhorizont
            '
            ' Check levels
            ' ————————————
            If ClassAxisVMVariables.AxisStoreys.Count = 0 Then 'there are no levels
                Debug.Print("in axisvm storeys count = 0")
                ' Without storeys, IndexOfZ cannot map the clamping height to a storey. A Yes
                ' answer tries AutoSearch, and if that finds nothing the form closes with
                ' eurSelectNodes so the user can pick nodes to define storeys.
                Dim MsgAntwort As MsgBoxResult = MsgBox(My.Resources.ResourceManager.GetString("txtGeschossErk" + ResourceEnding), MsgBoxStyle.YesNo)
                If MsgAntwort = MsgBoxResult.Yes Then
                    ClassAxisVMVariables.AxisStoreys.AutoSearch() 'try to find storeys in model
                    If ClassAxisVMVariables.AxisStoreys.Count = 0 Then ' there are still no storeys
                        MsgBox(My.Resources.ResourceManager.GetString("txtKeinGesch" + ResourceEnding))
                        Debug.Print("in axisvm storeys did not work0")
                        ' WallDefinition_Shown later handles eurAfterSelectNodes by calling
                        ' AfterSelectionNode, which creates storeys from the Z of the selected
                        ' nodes.
                        ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurSelectNodes
                        Me.Close()
                    End If
                Else ' there are no storeys - and the automatic search was not wanted
                    ' Without storeys the automatic grouping cannot work, so its button is
                    ' disabled.
                    btnWandErk.Enabled = False
                    ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurNothing
                    Debug.Print("in axisvm storeys count = 0")
                End If
            End If
            ' Runs only when a model exists. It checks wall stiffness reductions and turns on the
            ' confirmation for later tbEH edits.
            ContinueSetup()
        End If

        '
        ' Check license
        ' —————————————
        Debug.Print("in axisvm storeys count = 0")
        ' Without a license, AxisVM is made visible again before the form closes, so the user is
        ' not left with a hidden AxisVM window.
        If Not ClassAxisVMVariables.LicenseOK Then ' if there is no licence, close
            Debug.Print("license not ok")
            MsgBox(My.Resources.ResourceManager.GetString("txtFehlerKey" + ResourceEnding) + vbNewLine + My.Resources.ResourceManager.GetString("txtTFehlerSchliessen" + ResourceEnding))
            ClassAxisVMVariables.AxisApp.Visible = AxisVM.ELongBoolean.lbTrue
            ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurCancel
            Me.Close()
            Return (cbSprache.SelectedItem)
        Else
            Debug.Print("license ok")
            ' Makes the form fully opaque now that Setup has finished.
            Me.Opacity = 100
            ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurNothing
            Return (cbSprache.SelectedItem)
        End If
    End Function

    ''' <summary>
    ''' Finishes Setup and AfterSelectionNodeHoriz. It selects all walls only to read their IDs,
    ''' shows a warning when the first wall has a membrane stiffness reduction other than 1,
    ''' deselects everything and then arms ChangefromUser.
    ''' </summary>
    Public Sub ContinueSetup()
        Debug.Print("continue setup")
        ClassAxisVMVariables.AxisDomains.SelectAllWalls(AxisVM.ELongBoolean.lbTrue)
        Dim aSelDomIds As System.Array = Nothing
        Dim iSelCount As Integer
        ' The ID array from AxisVM is 1-based, so aSelDomIds(1) is the first wall. Only that one
        ' wall is checked for Nx, Ny and Nxy reductions.
        iSelCount = ClassAxisVMVariables.AxisDomains.GetSelectedWallIds(aSelDomIds)
        If iSelCount > 0 Then
            If ClassAxisVMVariables.AxisDomains.Item(aSelDomIds(1)).get_StiffnessReduction_V153(AxisVM.ESurfaceStiffnessReduction.ssr_Nx) <> 1 Or
                ClassAxisVMVariables.AxisDomains.Item(aSelDomIds(1)).get_StiffnessReduction_V153(AxisVM.ESurfaceStiffnessReduction.ssr_Ny) <> 1 Or
                ClassAxisVMVariables.AxisDomains.Item(aSelDomIds(1)).get_StiffnessReduction_V153(AxisVM.ESurfaceStiffnessReduction.ssr_Nxy) <> 1 Then
                MsgBox(My.Resources.ResourceManager.GetString("txtSteifigkeit" + ResourceEnding), MsgBoxStyle.Information)
                ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurNothing
            End If
        End If

        ' Selecting all walls was only a way to read their IDs, so the selection is removed again
        ' here.
        ClassAxisVMVariables.AxisDomains.SelectAllWalls(AxisVM.ELongBoolean.lbFalse)
        ' From here on, tbEH_TextChanged treats every edit as a user change that may throw away
        ' the wall groups.
        ChangefromUser = True
    End Sub

    ''' <summary>
    ''' Runs when the form loads and applies the Windows theme to its controls.
    ''' </summary>
    Private Sub EvdelixMaske_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dummy.Dummyfunction()

        ' apply windows theme
        UIHelper.ApplyTheme(Me)
    End Sub

    ''' <summary>
    ''' Sets the visible captions from resources that carry the current ResourceEnding. It has to
    ''' run again after every language change.
    ''' </summary>
    Public Sub ChangeLanguage()
        Dim Resources As System.Resources.ResourceManager = My.Resources.ResourceManager
        Me.Text = Resources.GetString("txtTitel" + ResourceEnding)
        btnWandErk.Text = Resources.GetString("btnWandMod" + ResourceEnding)
        cbAxisZeigen.Text = Resources.GetString("cbWandzeigen" + ResourceEnding)
        gbWand.Text = Resources.GetString("btnWand" + ResourceEnding)
        gbBereich.Text = Resources.GetString("btnBereich" + ResourceEnding)
        btnFromModel.Text = Resources.GetString("btnimMod" + ResourceEnding)
        lblEH.Text = Resources.GetString("btnEinsp" + ResourceEnding)
        Resources = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds all wall groups from the model. It keeps brick wall domains without hinges at or
    ''' below the clamping storey, gives each one TOP and BOTTOM edge line lists, and then chains
    ''' domains upward from the clamping storey. The numeric labels before some lines feed Err.Erl
    ''' in the error message.
    ''' </summary>
    Private Sub btnWandErk_Click(sender As Object, e As EventArgs) Handles btnWandErk.Click
        ' User shall select lines/levels of domains
        ' ——————————————————————————————————————————
        On Error GoTo errorTag
        ' Rebuilding starts from an empty tree, so manual changes to the groups are lost.
        TreeView1.Nodes.Clear()
        ClassAxisVMVariables.AxisApp.Visible = AxisVM.ELongBoolean.lbFalse

        Dim hres As Integer
        Dim DomainWallArray As Array
        Dim ArrayBottomLevel As Array
        Dim DomainIndex As Integer
        Dim domain As AxisVM.AxisVMDomain

1:      EinspannhorizontGeschoss = ClassAxisVMVariables.AxisStoreys.IndexOfZ(tbEH.Text)

4:      ClassAxisVMVariables.AxisDomains.SelectAllWalls(0)
12:     hres = ClassAxisVMVariables.AxisDomains.SelectAllWalls(1)
        ' select only walls that are not defined as hinged walls
        ClassAxisVMVariables.AxisDomains.GetSelectedWallIds(DomainWallArray)
        ' Collects wall IDs whose material is brick and that do not appear in
        ' ArrayWallswithHinges.
        Dim DomainWallswithoutHinge As New List(Of Integer)
        ' GetSelectedWallIds returns a 1-based array, so the loop starts at 1.
        For DomainIndex = 1 To UBound(DomainWallArray)
            Dim sectionAttributes As AxisVM.RSurfaceAttr
            ClassAxisVMVariables.AxisDomains.Item(DomainWallArray(DomainIndex)).GetSurfaceAttr(sectionAttributes)

            ' only process masonry-like walls
            If (ClassAxisVMVariables.AxisMaterials(sectionAttributes.MaterialId).MaterialType = AxisVM.EMaterialType.mtBrick) Then
                ' ArrayWallswithHinges may contain zeros from unused slots. A real domain ID only
                ' matches when it was recorded as hinged.
                If Not (ArrayWallswithHinges.Contains(DomainWallArray(DomainIndex))) Then
                    DomainWallswithoutHinge.Add(DomainWallArray(DomainIndex))
                End If
            End If
        Next
        DomainWallArray = Nothing
        ' The list becomes a 0-based array, which is why the next loop starts at 0.
        DomainWallArray = DomainWallswithoutHinge.ToArray()
13:     ClassAxisVMVariables.AxisDomains.SelectAllWalls(0)
14:     Dim Geschosswanddaten As New Dictionary(Of Integer, DomainInfos)

        Dim linenumber As Long
15:     Dim Counter1 As Integer = 0
        Dim Counter2 As Integer = 0
        ' Each domain gets TOP and BOTTOM lists of its contour line numbers, stored in
        ' Geschosswanddaten under its domain ID.
        For DomainIndex = 0 To UBound(DomainWallArray)
            Dim WandDaten As New DomainInfos
            Dim namelistTOP As New ArrayList
            Dim namelistBOTTOM As New ArrayList
            Dim coordlist As New Dictionary(Of Integer, Double)

            domain = ClassAxisVMVariables.AxisDomains.Item(DomainWallArray(DomainIndex))
            ' Domains above the clamping storey are skipped here and never enter
            ' Geschosswanddaten.
            If domain.StoreyId <= EinspannhorizontGeschoss Then

                ' get all points on the TOP
                ' speichert alle Kanten-Nummern und deren Z-Koord. des 1. Schleifendurchgangs in eine Liste
                ' -der untersten Punkte
                ' save ID and edgenumber
16:             WandDaten.StoreyID = domain.StoreyId
                ' ContourLines can contain 0 entries, which the check below skips.
                ArrayBottomLevel = domain.ContourLines
                Counter1 = 0

18:             For Each LineNum As Object In ArrayBottomLevel
                    If LineNum <> 0 Then
                        Dim StartNode As Integer = ClassAxisVMVariables.AxisLines.Item(LineNum).StartNode
                        Dim EndNode As Integer = ClassAxisVMVariables.AxisLines.Item(LineNum).EndNode
                        Dim NodeH1 As AxisVM.RPoint3d
                        Dim NodeH2 As AxisVM.RPoint3d
                        linenumber = ClassAxisVMVariables.AxisNodes.GetNodeCoord(StartNode, NodeH1)
19:                     linenumber = ClassAxisVMVariables.AxisNodes.GetNodeCoord(EndNode, NodeH2)

                        ' A line is kept when its start Z minus its end Z is below 0.001, and it
                        ' is stored with the start node's Z. Example: a line from Z 3.0 to Z 3.0
                        ' is kept with 3.0.
                        If NodeH1.Z - NodeH2.Z < 0.001 Then
20:                         coordlist.Add(LineNum, NodeH1.Z)
                            Counter2 = Counter2 + 1
                        End If
                    End If
                Next
21:
                ' identify all highest lines - and store
22:             For Each iteam As KeyValuePair(Of Integer, Double) In coordlist
23:                 If coordlist.Values.Max - iteam.Value < 0.001 Then
                        ' Lines within 0.001 of the highest Z go to TOP. Otherwise, lines within
                        ' 0.001 of the lowest Z go to BOTTOM. Example: lines at Z 0, 0 and 3 give
                        ' TOP = {line at 3} and BOTTOM = {both lines at 0}. When every line has
                        ' the same Z, all of them go to TOP and BOTTOM stays empty.
                        namelistTOP.Add(iteam.Key)
24:                 ElseIf iteam.Value - coordlist.Values.Min < 0.001 Then
                        namelistBOTTOM.Add(iteam.Key)
25:                 End If
                Next
26:             WandDaten.TOP = namelistTOP
27:             WandDaten.BOTTOM = namelistBOTTOM
28:             Geschosswanddaten.Add(DomainWallArray(DomainIndex), WandDaten)
            End If
29:         WandDaten = Nothing
30:         coordlist.Clear
            ' The per-domain containers are reset so the next domain starts empty.
            coordlist = Nothing
31:         Counter2 = 0
        Next

        ' ——————————————————————
        ' 4. Schritt: Wände zusammenfassen
        '      — erstellt eine Liste im Dictionary
        ' ——————————————————————
        Dim Dessusliste As New ArrayList
        Dim Dessousliste As New ArrayList
        Dim Ebenenbereich As New ArrayList
        Dim WirdVerglichen As ArrayList
        ClassAxisVMVariables.AxisDomains.SelectAllWalls(0)
        ' Domains that sit exactly on the clamping storey. Each one starts a possible wall group.
        Dim ListofBasementsurfaces As New System.Collections.Generic.List(Of Integer)
        Dim ind As Integer = 0
32:     Do While ind < Geschosswanddaten.Count
33:         If Geschosswanddaten(Geschosswanddaten.Keys(ind)).StoreyID > EinspannhorizontGeschoss Then
                ' After a removal the next key moves into position ind. Going back one step keeps
                ' the following ind + 1 from skipping it.
                Geschosswanddaten.Remove(Geschosswanddaten.Keys(ind))
                ind = ind - 1
            ElseIf Geschosswanddaten(Geschosswanddaten.Keys(ind)).StoreyID = EinspannhorizontGeschoss Then
                ListofBasementsurfaces.Add(Geschosswanddaten.Keys(ind))
            End If
            ind = ind + 1
        Loop
341:
        ' Builds one chain from each seed domain. A seed that an earlier chain already used has
        ' been removed and is skipped.
        For Each key As Integer In ListofBasementsurfaces
            If (Geschosswanddaten.ContainsKey(key)) Then
342:            Dessusliste = Geschosswanddaten(key).TOP
37:             Dessousliste = Geschosswanddaten(key).BOTTOM
                Ebenenbereich.Add(key)

                DomainIndex = 0
                ' Looks for any remaining domain whose BOTTOM shares a line with the current chain
                ' end's TOP. On a match that domain joins the chain, its TOP becomes the new end
                ' and the scan restarts at 0. The loop ends once a full pass finds no match.
                Do Until DomainIndex = Geschosswanddaten.Count
                    WirdVerglichen = Geschosswanddaten(Geschosswanddaten.Keys(DomainIndex)).BOTTOM
54:                 If ContainsAnyElements(WirdVerglichen, Dessusliste) Then
                        Ebenenbereich.Add(Geschosswanddaten.Keys(DomainIndex))
55:                     Dessusliste = Geschosswanddaten(Geschosswanddaten.Keys(DomainIndex)).TOP
                        Geschosswanddaten.Remove(Geschosswanddaten.Keys(DomainIndex)) : DomainIndex = 0
                    Else : DomainIndex = DomainIndex + 1
56:                 End If
                Loop

                ' Each finished chain becomes one wall node. Every member becomes a child keyed by
                ' its domain ID and is removed from Geschosswanddaten, so a domain belongs to at
                ' most one group.
                If Not Ebenenbereich.Count() = 0 Then
66:                 TreeView1.Nodes.Add("Wand " & (TreeView1.Nodes.Count + 1))
                    For Each iteam As Integer In Ebenenbereich
67:                     TreeView1.Nodes(TreeView1.Nodes.Count - 1).Nodes.Add(iteam, My.Resources.ResourceManager.GetString("txtBereich" + ResourceEnding) + " " & iteam)
68:                     Geschosswanddaten.Remove(iteam)
                    Next
69:                 ClassAxisVMVariables.AxisDomains.SelectAllWalls(0)
70:                 Ebenenbereich.Clear()
                End If
            End If
        Next
65:
712:    RenameDomain(TreeView1)
722:    DeleteWallsNotEH(TreeView1)

73:     If TreeView1.Nodes.Count > 0 Then
            ' The design button is only usable while at least one group exists.
            btnWallBem.Enabled = True
74:     Else
75:         btnWallBem.Enabled = False
        End If
76:     If cbAxisZeigen.Checked Then
77:         ClassAxisVMVariables.AxisApp.Visible = AxisVM.ELongBoolean.lbTrue
            ClassAxisVMVariables.AxisApp.BringToFront()
            Me.BringToFront()
78:     Else
79:         ClassAxisVMVariables.AxisApp.Visible = AxisVM.ELongBoolean.lbFalse
        End If
80:     Exit Sub


' Shows the error number, the description, the last numeric label reached (Err.Erl) and the method
' name, then closes the form.
errorTag:
        MsgBox("Error: " & Err.Number & vbNewLine &
            "Description: " & Err.Description & vbNewLine &
             "Error Line: " & Err.Erl & vbNewLine &
            Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()

    End Sub
    ''' <summary>
    ''' Relabels the domain children of each group by position. Child 0 gets the txtEG label and
    ''' child n gets n plus the txtOG label, followed by the text from the last "B" onward. Example:
    ''' child 2 with text "Bereich 57" becomes "2" + txtOG + " - Bereich 57". Because the "Bereich
    ''' ..." part survives, running it again gives the same result.
    ''' </summary>
    Public Function RenameDomain(TreeviewUpdate As TreeView) As String
        Dim LevelIndex As Integer

        For Each node As TreeNode In TreeviewUpdate.Nodes
            If node.Parent Is Nothing Then
                For Each subNode As TreeNode In node.Nodes
                    If subNode.Parent Is Nothing Then
                    Else
                        LevelIndex = subNode.Index
                        If LevelIndex = 0 Then
                            subNode.Text = " " & My.Resources.ResourceManager.GetString("txtEG" + ResourceEnding) & " - " & subNode.Text.Substring(subNode.Text.LastIndexOf("B"))
                        Else
                            subNode.Text = LevelIndex & My.Resources.ResourceManager.GetString("txtOG" + ResourceEnding) & " - " & subNode.Text.Substring(subNode.Text.LastIndexOf("B"))
                        End If
                    End If
                Next
            Else
                LevelIndex = node.Index
                If LevelIndex = 0 Then
                    node.Text = " " & My.Resources.ResourceManager.GetString("txtEG" + ResourceEnding) & " - " & node.Text.Substring(node.Text.LastIndexOf("B"))
                Else
                    node.Text = LevelIndex & My.Resources.ResourceManager.GetString("txtOG" + ResourceEnding) & " - " & node.Text.Substring(node.Text.LastIndexOf("B"))
                End If
            End If
        Next

    End Function
    ''' <summary>
    ''' Keeps only the groups in which at least one domain lies on the clamping storey
    ''' EinspannhorizontGeschoss, then numbers the remaining groups 1, 2, 3 and so on.
    ''' </summary>
    Public Function DeleteWallsNotEH(TreeV As TreeView)
        ' delete Treenodes of levels that have not the EH on it
        Dim WallNode As TreeNode
        Dim NodeDeleted As Boolean = False
        Dim ListOfNodestoDelete As New List(Of TreeNode)
        For Each WallNode In TreeView1.Nodes
            For Each subtreenode As TreeNode In WallNode.Nodes
                ' häng nur an oberstem Knoten
                If ClassAxisVMVariables.AxisDomains.Item(subtreenode.Name).StoreyId = EinspannhorizontGeschoss Then NodeDeleted = True
            Next
            ' Doomed nodes are collected first and removed after the loop, because removing them
            ' from TreeView1.Nodes while it is being enumerated would break the For Each.
            If NodeDeleted = False Then ListOfNodestoDelete.Add(WallNode)
            NodeDeleted = False
        Next
        For Each item As TreeNode In ListOfNodestoDelete
            TreeView1.Nodes.Remove(item)
        Next
        For Each wand As TreeNode In TreeView1.Nodes
            ' Group titles follow the order of the nodes, so the numbering stays without gaps
            ' after removals.
            wand.Text = My.Resources.ResourceManager.GetString("txtWand" + ResourceEnding) & " " & (wand.Index + 1)
        Next
    End Function

    ''' <summary>
    ''' Mirrors the tree selection in AxisVM. A group node selects all of its domains and a domain
    ''' node selects only itself. The selection is skipped while UserResult is eurAfterSelectDomain.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' if function is called by button,
        Dim subnoden As TreeNode
        If Not ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurAfterSelectDomain Then
            ClassAxisVMVariables.AxisDomains.SelectAllWalls(0)
            ' clicked node has parent, so select all child nodes and select them in AxisVM
            If e.Node.Parent Is Nothing Then
                For Each subnoden In e.Node.Nodes
                    ' Each child node's Name holds the AxisVM domain ID that was set when the node
                    ' was added.
                    ClassAxisVMVariables.AxisDomains.set_Selected(subnoden.Name, AxisVM.ELongBoolean.lbTrue)
                Next
            Else
                ClassAxisVMVariables.AxisDomains.set_Selected(e.Node.Name, AxisVM.ELongBoolean.lbTrue)
            End If

            ClassAxisVMVariables.AxisModel.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Adds an empty group numbered after the existing ones. Domains are added later through
    ''' btnBerAdd_Click.
    ''' </summary>
    Private Sub btnWandAdd_Click(sender As Object, e As EventArgs) Handles btnWandAdd.Click
        TreeView1.Nodes.Add(My.Resources.ResourceManager.GetString("txtWand" + ResourceEnding) & " " & (TreeView1.Nodes.Count + 1))
        If TreeView1.Nodes.Count > 0 Then btnWallBem.Enabled = True Else btnWallBem.Enabled = False
    End Sub

    Private Sub btnWandLo_Click(sender As Object, e As EventArgs) Handles btnWandLo.Click
        If TreeView1.Nodes.Count > 0 Then
            ' When a domain node is selected, its whole parent group is removed.
            If TreeView1.SelectedNode.Parent Is Nothing Then
                TreeView1.SelectedNode.Remove()
            Else
                TreeView1.SelectedNode.Parent.Remove()
            End If
            For Each knoten As TreeNode In TreeView1.Nodes
                knoten.Text = My.Resources.ResourceManager.GetString("txtWand" + ResourceEnding) & " " & (knoten.Index + 1)
            Next
            If TreeView1.Nodes.Count > 0 Then btnWallBem.Enabled = True Else btnWallBem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Needs a selected node to know which group receives new walls. The form then closes with
    ''' eurSelectDomain. WallDefinition_Shown handles eurAfterSelectDomain through
    ''' AfterSelectionDomain.
    ''' </summary>
    Private Sub btnBerAdd_Click(sender As Object, e As EventArgs) Handles btnBerAdd.Click
        On Error GoTo errorTag
3:
        If TreeView1.SelectedNode Is Nothing Then
4:          MsgBox(My.Resources.ResourceManager.GetString("txtWandMeldung" + ResourceEnding))
            Exit Sub
        Else
            ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurSelectDomain
            Me.Close()
        End If
        Exit Sub

errorTag:
        MsgBox("Error: " & Err.Number & vbNewLine &
               "Description: " & Err.Description & vbNewLine &
               "Error Line: " & Err.Erl & vbNewLine &
               Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()


    End Sub

    ''' <summary>
    ''' Only domain nodes can be removed here. A selected group node only produces a message. The
    ''' remaining domains are relabelled by RenameDomain.
    ''' </summary>
    Private Sub btnBerLo_Click(sender As Object, e As EventArgs) Handles btnBerLo.Click
        ' Delete TreeNode, not treeview. But if first Level is deleted, it is not a problem as subnodes are deleted, too

        If TreeView1.SelectedNode.Parent Is Nothing Then
            MsgBox(My.Resources.ResourceManager.GetString("txtBereichLos" + ResourceEnding))
        Else
            TreeView1.SelectedNode.Remove()
        End If
        If TreeView1.Nodes.Count > 0 Then btnWallBem.Enabled = True Else btnWallBem.Enabled = False
        RenameDomain(TreeView1)

    End Sub


    ''' <summary>
    ''' Final step. It fills the shared wall data and images, opens WallList as a modal dialog while
    ''' this form is hidden, and closes with eurOK after WallList returns.
    ''' </summary>
    Private Sub btnWallBem_Click(sender As Object, e As EventArgs) Handles btnWallBem.Click
        pbLoadWalls.Visible = True
        Me.Cursor = Cursors.WaitCursor
        ClassAxisVMVariables.AxisApp.Visible = AxisVM.ELongBoolean.lbFalse
        ' WallQuantity is the number of groups, which is also the size base of WallDomainArrays
        ' and WallImages.
        ClassAxisVMVariables.WallQuantity = TreeView1.Nodes.Count

        frmBemessung.MainFormWalls = Me
        ' Without a model there are no domains or images to collect, so only WallQuantity and the
        ' dialog are prepared.
        If Not ClassAxisVMVariables.bolWithoutModel Then
            GetAllDomainsfromWalls()
            GetWallImages()
        End If

        pbLoadWalls.Visible = False
        Me.Cursor = Cursors.Default
        Dim WallListe As New WallList
        WallListe.SetLanguage(ResourceEnding)
        Me.Hide()
        WallListe.ShowDialog()

        ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurOK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Copies the tree into WallDomainArrays. Each group's index holds a list of DomainInfos with
    ''' the domain ID, the storey ID from AxisVM and the storey label taken from the node text. The
    ''' DoEvents calls keep the progress bar repainting.
    ''' </summary>
    Private Function GetAllDomainsfromWalls()

        ' Count + 1 slots for Count groups. Index n belongs to group n, and the last slot stays
        ' empty.
        ReDim ClassAxisVMVariables.WallDomainArrays(TreeView1.Nodes.Count)
        pbLoadWalls.Refresh()
        Application.DoEvents()

        For Each knoten As TreeNode In TreeView1.Nodes
            pbLoadWalls.Refresh()
            Application.DoEvents()
            ClassAxisVMVariables.WallDomainArrays(knoten.Index) = New List(Of DomainInfos)

            For Each subknoten As TreeNode In knoten.Nodes
                pbLoadWalls.Refresh()
                Application.DoEvents()
                Dim DI As New DomainInfos
                DI.DomainID = subknoten.Name
                pbLoadWalls.Refresh()
                DI.StoreyID = ClassAxisVMVariables.AxisDomains.Item(subknoten.Name).StoreyId
                ' because of variable text, do: find position of - , remove it and go one back
                Dim position As Integer = subknoten.Text.IndexOf("-")
                ' The label is the text before " - ". Example: for "abc - Bereich 5", IndexOf("-")
                ' is 4 and Substring(0, 3) gives "abc" without the space. Only the first "-"
                ' counts.
                DI.StoreyName = subknoten.Text.Substring(0, position - 1)

                pbLoadWalls.Refresh()
                ClassAxisVMVariables.WallDomainArrays(knoten.Index).Add(DI)
                Application.DoEvents()
            Next
        Next
    End Function

    ''' <summary>
    ''' Returns True when any element of Array1 is also in Array2, and False when Array1 is empty.
    ''' Boxed Integers compare by value, so line numbers match even though they are separate
    ''' objects.
    ''' </summary>
    Private Function ContainsAnyElements(Array1 As ArrayList, Array2 As ArrayList) As Boolean
        ContainsAnyElements = False
        For Each element In Array1
            ' The loop does not stop at the first match. The result is the same, only the
            ' remaining elements are still checked.
            If Array2.Contains(element) Then ContainsAnyElements = True
        Next
    End Function

    Private Function CheckDomainsBelow(BottomLinesArray As ArrayList, ListofAlldomains As Dictionary(Of Integer, DomainInfos)) As Boolean
        CheckDomainsBelow = False
        Dim tArray As ArrayList
        For Each domaininfos In ListofAlldomains

            tArray = domaininfos.Value.TOP
            If ContainsAnyElements(tArray, BottomLinesArray) Then
                ' only if storey id is below or equal to Einspannhorizont
                If domaininfos.Value.StoreyID <= EinspannhorizontGeschoss Then
                    CheckDomainsBelow = True
                End If

            End If
        Next
    End Function

    ''' <summary>
    ''' Closes with eurSelectNodesHoriz so the user can pick the clamping height node in AxisVM.
    ''' WallDefinition_Shown then handles eurAfterSelectNodesHoriz through AfterSelectionNodeHoriz.
    ''' </summary>
    Private Sub btnFromModel_Click(sender As Object, e As EventArgs) Handles btnFromModel.Click
        On Error GoTo errorTag
        ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurSelectNodesHoriz
        Me.Close()

        Exit Sub

errorTag:
        MsgBox("Error: " & Err.Number & vbNewLine &
               "Description: " & Err.Description & vbNewLine &
               "Error Line: " & Err.Erl & vbNewLine &
               Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every change to tbEH. Once ChangefromUser is armed, a change asks whether the
    ''' existing groups may be discarded.
    ''' </summary>
    Private Sub tbEH_TextChanged(sender As Object, e As EventArgs) Handles tbEH.TextChanged
        If ChangefromUser Then
            If MsgBox(My.Resources.ResourceManager.GetString("txtEinspWandLos" + ResourceEnding), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                TreeView1.Nodes.Clear()
                ' Groups built for the old clamping height no longer fit, so they are cleared and
                ' the new height is stored.
                ClassAxisVMVariables.Einspannhorizont = tbEH.Text
            Else
                ' The flag is cleared while the old value is written back, so that write does not
                ' raise the question again. It is armed again right after.
                ChangefromUser = False
                tbEH.Text = ClassAxisVMVariables.Einspannhorizont
                ChangefromUser = True
            End If
        Else
            ' A change made by code only copies the value into Einspannhorizont.
            ClassAxisVMVariables.Einspannhorizont = tbEH.Text
        End If
    End Sub

    ''' <summary>
    ''' Shows AxisVM as a wireframe fitted to the window and in front, with this form on top, or
    ''' hides it again. ShowAxis records which state is active.
    ''' </summary>
    Private Sub cbAxisZeigen_CheckedChanged(sender As Object, e As EventArgs) Handles cbAxisZeigen.CheckedChanged

        If cbAxisZeigen.Checked Then
            ClassAxisVMVariables.AxisModel.FitInView()
            ClassAxisVMVariables.AxisModel.Display = AxisVM.EDisplay.dWireframe
            ClassAxisVMVariables.AxisApp.Visible = AxisVM.ELongBoolean.lbTrue
            ClassAxisVMVariables.AxisApp.BringToFront()
            Me.BringToFront()
            ClassAxisVMVariables.ShowAxis = True
        Else
            ClassAxisVMVariables.AxisApp.Visible = AxisVM.ELongBoolean.lbFalse
            ClassAxisVMVariables.ShowAxis = False
        End If

    End Sub

    ''' <summary>
    ''' Moves the selected domain one place down inside its group by swapping Text and Name with the
    ''' next sibling. The node objects themselves stay in place. The selected node is used as a
    ''' child of a group, and nothing happens when it is already last.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnDown.Click
        Dim NameofTreenodePutDown As String
        Dim NameOfTreeNodePutUp As String

        If TreeView1.SelectedNode Is Nothing Then
            MsgBox(My.Resources.ResourceManager.GetString("txtVerschieben" + ResourceEnding))
        Else
            Dim NameofParentTreenode As TreeNode = TreeView1.SelectedNode.Parent
            If TreeView1.SelectedNode.Index = NameofParentTreenode.Nodes.Count - 1 Then

            Else
                NameofTreenodePutDown = TreeView1.SelectedNode.Text
                NameOfTreeNodePutUp = TreeView1.SelectedNode.Name
                ' Name is swapped together with Text, so each label stays paired with its own
                ' domain ID.
                TreeView1.SelectedNode.Text = NameofParentTreenode.Nodes(TreeView1.SelectedNode.Index + 1).Text
                TreeView1.SelectedNode.Name = NameofParentTreenode.Nodes(TreeView1.SelectedNode.Index + 1).Name
                NameofParentTreenode.Nodes(TreeView1.SelectedNode.Index + 1).Text = NameofTreenodePutDown
                NameofParentTreenode.Nodes(TreeView1.SelectedNode.Index + 1).Name = NameOfTreeNodePutUp
                ' The selection follows the moved domain to its new position, which lets
                ' TreeView1_AfterSelect highlight it in AxisVM.
                TreeView1.SelectedNode = NameofParentTreenode.Nodes(TreeView1.SelectedNode.Index + 1)
            End If
        End If
        ' The selection is cleared afterwards. RenameDomain then fixes the storey prefixes, which
        ' moved together with the swapped texts.
        TreeView1.SelectedNode = Nothing
        RenameDomain(TreeView1)
    End Sub
    ''' <summary>
    ''' The same swap as btnDown, with the previous sibling. Index 0 is left alone, and here the
    ''' moved node stays selected.
    ''' </summary>
    Private Sub btnUp_Click(sender As Object, e As EventArgs) Handles btnUp.Click

        Dim NameofTreenodePutDown As String, NameOfTreeNodePutUp As String
        If TreeView1.SelectedNode Is Nothing Then
            MsgBox(My.Resources.ResourceManager.GetString("txtVerschieben" + ResourceEnding))
        Else

            Dim NameofParentTreenode As TreeNode = TreeView1.SelectedNode.Parent

            If TreeView1.SelectedNode.Index = 0 Then

            Else
                NameofTreenodePutDown = TreeView1.SelectedNode.Text
                NameOfTreeNodePutUp = TreeView1.SelectedNode.Name
                TreeView1.SelectedNode.Text = NameofParentTreenode.Nodes(TreeView1.SelectedNode.Index - 1).Text
                TreeView1.SelectedNode.Name = NameofParentTreenode.Nodes(TreeView1.SelectedNode.Index - 1).Name
                NameofParentTreenode.Nodes(TreeView1.SelectedNode.Index - 1).Text = NameofTreenodePutDown
                NameofParentTreenode.Nodes(TreeView1.SelectedNode.Index - 1).Name = NameOfTreeNodePutUp
                TreeView1.SelectedNode = NameofParentTreenode.Nodes(TreeView1.SelectedNode.Index - 1)
            End If
        End If
        RenameDomain(TreeView1)
    End Sub
    ''' <summary>
    ''' Sets up AxisVM window 1 for clean pictures: wireframe, 2D isosurface display, and domain
    ''' symbols only, with loads, mesh, line labels and info window switched off. It then saves one
    ''' top-view bitmap per group into slots 1 to Count and a perspective overview of the model into
    ''' slot 0.
    ''' </summary>
    Private Sub GetWallImages()
        pbLoadWalls.Refresh()
        Application.DoEvents()
        ClassAxisVMVariables.AxisWindows.set_Display(1, AxisVM.EDisplay.dWireframe)
        pbLoadWalls.Refresh()
        Dim ShowSymbols As AxisVM.RShowSymbols, labels As AxisVM.RShowLabels, showswitches As AxisVM.RShowSwitches
        ClassAxisVMVariables.AxisWindows.GetDisplayOptions(1, ShowSymbols, labels, showswitches)

        pbLoadWalls.Refresh()
        Application.DoEvents()

        'GetStaticDisplayParameters_V153
        Dim displayParameters_V153 As AxisVM.RExtendedDisplayParameters_V153
        Dim gdArrays As Array = Nothing
        Dim piCount As Integer = 1
        ' The parameters are read, changed and written back together with gdArrays, so settings
        ' that are not changed keep their current values.
        ClassAxisVMVariables.AxisWindows.GetStaticDisplayParameters_V153(1, displayParameters_V153, piCount, gdArrays)

        ' modify shading style
        displayParameters_V153.BasicDispParams.DisplayMode = AxisVM.EDisplayMode.dmIsosurfaces2D

        ' modify dispay
        ClassAxisVMVariables.AxisWindows.SetStaticDisplayParameters_V153(1, displayParameters_V153, 1, gdArrays)

        pbLoadWalls.Refresh()
        Application.DoEvents()

        ' switch off symbols
        ShowSymbols.ObjectContours3D = AxisVM.ELongBoolean.lbFalse
        ShowSymbols.ShowLoads.Concentrated = AxisVM.ELongBoolean.lbFalse
        ShowSymbols.ShowLoads.DerivedBeamLoad = AxisVM.ELongBoolean.lbFalse
        ShowSymbols.ShowLoads.Line = AxisVM.ELongBoolean.lbFalse
        ShowSymbols.ShowLoads.LoadDistrScheme = AxisVM.ELongBoolean.lbFalse
        ShowSymbols.ShowLoads.Miscel = AxisVM.ELongBoolean.lbFalse
        ShowSymbols.ShowLoads.MovingLoadPhases = AxisVM.ELongBoolean.lbFalse
        ShowSymbols.ShowLoads.SelfWeight = AxisVM.ELongBoolean.lbFalse
        ShowSymbols.ShowLoads.Surface = AxisVM.ELongBoolean.lbFalse
        ShowSymbols.ShowLoads.Temperature = AxisVM.ELongBoolean.lbFalse
        ShowSymbols.ShowGraphicSymbols.Mesh = AxisVM.ELongBoolean.lbFalse
        ' Only domain symbols stay on, so the selected wall domains stay visible in the bitmap.
        ShowSymbols.ShowGraphicSymbols.Domain = AxisVM.ELongBoolean.lbTrue
        pbLoadWalls.Refresh()
        ' Show no labels at lines
        labels.LabelsOnLines = AxisVM.ELongBoolean.lbFalse
        pbLoadWalls.Refresh()
        ' show no infos
        showswitches.InfoWindowSwitch.ColourCoding = AxisVM.ELongBoolean.lbFalse
        showswitches.InfoWindowSwitch.ColourLegend = AxisVM.ELongBoolean.lbFalse
        showswitches.InfoWindowSwitch.Coordinates = AxisVM.ELongBoolean.lbFalse
        showswitches.InfoWindowSwitch.Info = AxisVM.ELongBoolean.lbFalse


        'Activating settings
        ClassAxisVMVariables.AxisWindows.SetDisplayOptions(1, ShowSymbols, labels, showswitches)

        ' Reset selection
        ClassAxisVMVariables.AxisDomains.SelectAllWalls(False)

        ' Count + 1 slots: slot 0 holds the overview and slots 1 to Count hold the groups.
        ReDim ClassAxisVMVariables.WallImages(TreeView1.Nodes.Count)

        For Each knoten As TreeNode In TreeView1.Nodes
            pbLoadWalls.Refresh()
            Application.DoEvents()
            If knoten.Parent Is Nothing Then

                Dim errorCode As Long
                pbLoadWalls.Refresh()
                Application.DoEvents()

                For Each subknoten As TreeNode In knoten.Nodes
                    ' Each group's domains are selected through the domain IDs kept in the child
                    ' nodes' Name.
                    ClassAxisVMVariables.AxisDomains.set_Selected(subknoten.Name, AxisVM.ELongBoolean.lbTrue)
                Next
                ClassAxisVMVariables.AxisModel.Refresh()
                ClassAxisVMVariables.AxisModel.View = AxisVM.EView.vTop
                ' Fitting, refreshing and fitting again lets the top view frame the model after
                ' the selection has been redrawn.
                ClassAxisVMVariables.AxisModel.FitInView()
                ClassAxisVMVariables.AxisModel.Refresh()
                ClassAxisVMVariables.AxisModel.FitInView()
                Dim Path As String = System.IO.Path.GetTempFileName()
                ' A result greater than 0 together with an existing file counts as a saved bitmap.
                ' Otherwise the slot stays empty.
                errorCode = ClassAxisVMVariables.AxisWindows.SaveWindowToBitmap(1, AxisVM.EWindowColourMode.wcmColour, Path)
                If errorCode > 0 Then
                    If System.IO.File.Exists(Path) Then
                        ' The bitmap for group n goes to slot n + 1, because slot 0 is kept for
                        ' the overview image taken after the loop. For example, three groups fill
                        ' slots 1 to 3. A copy is kept, so the file is not locked and can be deleted.
                        Dim objBMPc As New Bitmap(Path)
                        ClassAxisVMVariables.WallImages(knoten.Index + 1) = New Bitmap(objBMPc)
                        objBMPc.Dispose()
                    End If
                End If
                ' The temporary file is deleted whether or not an image was read.
                System.IO.File.Delete(Path)

            End If
            pbLoadWalls.Refresh()
            Application.DoEvents()
            ' Clears the selection so the next group's picture shows only its own domains.
            ClassAxisVMVariables.AxisDomains.SelectAllWalls(0)
        Next
        Application.DoEvents()

        ClassAxisVMVariables.AxisModel.Refresh()
        ClassAxisVMVariables.AxisWindows.set_View(1, AxisVM.EView.vTop)
        ' The view is set to top and then to perspective before fitting the overview.
        ClassAxisVMVariables.AxisWindows.set_View(1, AxisVM.EView.vPerspective)
        ClassAxisVMVariables.AxisModel.FitInView()
        pbLoadWalls.Refresh()

        ' The overview bitmap goes into slot 0. Unlike the group images, its save result is not
        ' checked, only that the file exists.
        Dim Path1 As String = System.IO.Path.GetTempFileName()
        ClassAxisVMVariables.AxisWindows.SaveWindowToBitmap(1, AxisVM.EWindowColourMode.wcmColour, Path1)
        If System.IO.File.Exists(Path1) Then
            Dim objBMPc As New Bitmap(Path1)
            ClassAxisVMVariables.WallImages(0) = New Bitmap(objBMPc)
            objBMPc.Dispose()
        End If
        System.IO.File.Delete(Path1)
        pbLoadWalls.Refresh()
        ClassAxisVMVariables.AxisDomains.SelectAllWalls(0)
    End Sub

    ''' <summary>
    ''' Finishes the step that was requested before the form closed. Each ...After... result calls
    ''' its handler, and UserResult always ends as eurOK.
    ''' </summary>
    Private Sub WallDefinition_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' tasks that have been postponed before
        If ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurAfterSelectDomain Then
            AfterSelectionDomain()
            ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurOK
        ElseIf ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurAfterSelectNodes Then

            AfterSelectionNode()
            ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurOK
        ElseIf ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurAfterSelectNodesHoriz Then
            AfterSelectionNodeHoriz()
            ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurOK
        Else
            ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurOK
        End If
    End Sub

    ''' <summary>
    ''' Selected walls are added to the group of the selected node, or to that node's parent.
    ''' Domains already in that group are skipped, and domains below the clamping storey only
    ''' trigger a message.
    ''' </summary>
    Sub AfterSelectionDomain()

        ClassAxisVMVariables.AxisModel.Refresh

        ' The clamping storey index is recomputed, because tbEH may have changed since the last
        ' grouping.
        EinspannhorizontGeschoss = ClassAxisVMVariables.AxisStoreys.IndexOfZ(tbEH.Text)
        ' get name of Treenode where it shall be added (botton or domain?)
        Dim TNode As TreeNode
        ' New domains go into the selected group, or into the parent group when a domain node is
        ' selected. A selected node is required, as btnBerAdd_Click makes sure.
        If TreeView1.SelectedNode.Parent Is Nothing Then
            TNode = TreeView1.SelectedNode
        Else
            TNode = TreeView1.SelectedNode.Parent
        End If
        Dim AnswerBottomLevel As MsgBoxResult
        ' Get Selected Walls
        Dim WorkingDomains() As TreeNode
        Dim iTiWSelCount As Integer
        Dim aTiWSelIds As System.Array
        ' The selection comes from AxisVM. IDs that are not walls, that are already in the target
        ' group, or that lie above the clamping storey are not added.
        iTiWSelCount = ClassAxisVMVariables.AxisDomains.GetSelectedWallIds(aTiWSelIds)
        If Not aTiWSelIds Is Nothing Then
            For Each iteam In aTiWSelIds

                If ClassAxisVMVariables.AxisDomains.Item(iteam).IsWall = AxisVM.ELongBoolean.lbTrue Then

                    ' but firstly check: is it already set as wall? -> Nodes.find
                    If Not TNode.Nodes Is Nothing Then WorkingDomains = TNode.Nodes.Find(iteam, True)
                    '
                    If WorkingDomains Is Nothing Or WorkingDomains.Length = 0 Then
                        ' only process selected walls if they are lower or on the level of EH
                        If ClassAxisVMVariables.AxisDomains.Item(iteam).StoreyId > EinspannhorizontGeschoss Then
                            ' A wall above the clamping storey only produces a message and is not
                            ' added.
                            AnswerBottomLevel = MsgBox(My.Resources.ResourceManager.GetString("txtUntenEinsp" + ResourceEnding), MsgBoxStyle.OkOnly)
                        Else
                            'only process brick walls
                            If Not (ArrayWallswithHinges.Contains(iteam)) Then
                                TNode.Nodes.Add(iteam, My.Resources.ResourceManager.GetString("txtBereich" + ResourceEnding) + " " & iteam)
                            Else
                                ' A hinged wall is only added after the user confirms it.
                                AnswerBottomLevel = MsgBox(My.Resources.ResourceManager.GetString("txtKeineLast" + ResourceEnding), MsgBoxStyle.YesNo)
                                If AnswerBottomLevel = MsgBoxResult.Yes Then
                                    TNode.Nodes.Add(iteam, My.Resources.ResourceManager.GetString("txtBereich" + ResourceEnding) + " " & iteam)
                                Else
                                    ' Answering No ends the whole method. Any remaining selected
                                    ' walls are not processed and RenameDomain is not called.
                                    Exit Sub
                                End If

                            End If
                        End If

                    End If
                End If
            Next
        End If

        ' New children are added with "Bereich <id>" texts, so the storey prefixes are recomputed
        ' by position.
        RenameDomain(TreeView1)
        If TreeView1.Nodes.Count > 0 Then btnWallBem.Enabled = True Else btnWallBem.Enabled = False

    End Sub

    ''' <summary>
    ''' Turns the selected nodes into storeys. Every Z that has no storey yet gets one, named with
    ''' the txtGeschoss text and the current storey count. Example: with 3 storeys, a node at a new
    ''' height adds a storey named "... 3". A second node at the same Z then finds that storey and
    ''' adds nothing. The arrays are 1-based.
    ''' </summary>
    Sub AfterSelectionNode()

        Dim iSelNodesCount, iselnodeIteam As Integer
        Dim aSelNodesId As System.Array = Nothing
        Dim aSelNodesAtr As System.Array = Nothing
        iSelNodesCount = ClassAxisVMVariables.AxisNodes.GetSelectedNodes(aSelNodesId, aSelNodesAtr)

        ' Nodecoord: x,y,z
        For iselnodeIteam = 1 To iSelNodesCount
            If ClassAxisVMVariables.AxisStoreys.IndexOfZ(aSelNodesAtr(iselnodeIteam).z) < 0 Then
                ClassAxisVMVariables.AxisStoreys.Add(aSelNodesAtr(iselnodeIteam).z, My.Resources.ResourceManager.GetString("txtGeschoss" + ResourceEnding) + " " & ClassAxisVMVariables.AxisStoreys.Count)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Takes the clamping height from exactly one selected node. The node is deselected, the
    ''' visibility of AxisVM is restored from cbAxisZeigen, tbEH is set and ContinueSetup runs.
    ''' </summary>
    Sub AfterSelectionNodeHoriz()
        Dim aSelNodesId As System.Array = Nothing
        If Not cbAxisZeigen.Checked Then
            ClassAxisVMVariables.AxisApp.Visible = AxisVM.ELongBoolean.lbFalse
        End If
        Dim coord As AxisVM.RPoint3d
        Dim iSelNodesCount As Integer = 0
        iSelNodesCount = ClassAxisVMVariables.AxisNodes.GetSelectedItemIds(aSelNodesId)

        ' With zero or several nodes selected, coord keeps its default value and Z is 0 in the
        ' storey check below.
        If iSelNodesCount <> 1 Then 'one point must be selected
            MsgBox(My.Resources.ResourceManager.GetString("txtNurEinen" + ResourceEnding))
        Else
            ' The ID array is 1-based, so index 1 is the single selected node.
            iSelNodesCount = ClassAxisVMVariables.AxisNodes.GetNodeCoord(aSelNodesId(1), coord)
            ClassAxisVMVariables.AxisNodes.set_Selected(aSelNodesId(1), AxisVM.ELongBoolean.lbFalse)
        End If

        If cbAxisZeigen.Checked Then
            ClassAxisVMVariables.AxisApp.Visible = AxisVM.ELongBoolean.lbTrue
            ClassAxisVMVariables.AxisApp.BringToFront()
            Me.BringToFront()
        Else
            ClassAxisVMVariables.AxisApp.Visible = AxisVM.ELongBoolean.lbFalse
            Me.BringToFront()
        End If

        ' IndexOfZ results of 0 or below are rejected, so only heights of storeys with index 1 or
        ' higher are accepted.
        If ClassAxisVMVariables.AxisStoreys.IndexOfZ(coord.Z) <= 0 Then
            MsgBox(My.Resources.ResourceManager.GetString("txtKeinGeschossEH" + ResourceEnding))
        Else
            ' Setting tbEH raises tbEH_TextChanged. When ChangefromUser is already armed, the user
            ' is asked whether to discard the groups.
            tbEH.Text = FormatNumber(coord.Z, 4)
        End If
        ClassAxisVMVariables.AxisNodes.SelectAll(0)
        ' ContinueSetup arms ChangefromUser again, so later edits of tbEH ask for confirmation.
        ContinueSetup()

    End Sub


    Private Sub WallDefinition_Closed(sender As Object, e As EventArgs) Handles Me.Closed
    End Sub

    ''' <summary>
    ''' Shows the info dialog with the localized title, the assembly version, the release notes and
    ''' the AxisVM executable path.
    ''' </summary>
    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        AppInfo.ShowInfo(Me,
                         My.Resources.ResourceManager.GetString("txtTitel" + ResourceEnding),
                         Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString(),
                         My.Resources.ReleaseNotes,
                         ClassAxisVMVariables.AxisApp.FullExePath,
                         False)
    End Sub

    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged
        ' Sets the resource key suffix, for example "_FR", and relabels the form at once. Messages
        ' built afterwards use the new language.
        ResourceEnding = "_" & cbSprache.SelectedItem
        ChangeLanguage()
    End Sub

    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        ' Opens the support link in the default handler.
        Process.Start(AppsResourceManager.GetSupportLink())
    End Sub


End Class
