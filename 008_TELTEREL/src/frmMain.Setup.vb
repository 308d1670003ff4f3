' Starts the main form of an AxisVM plugin, whose import path reads line and point loads from a
' JSON file. Setup drives start-up in a fixed order. ConnectAxisVMVariables attaches to AxisVM and
' fills the shared object references. testLizenz then reads the license through the catalog those
' references provide, so it cannot run first. An optional update check and a warning about several
' running AxisVM processes follow, and then the load-case lists are filled. LoadTexts sets every
' caption from resource strings picked by ResourceEnding, the tree helpers keep check marks and
' combo boxes in step, and btnImport_Click collects the file's distinct load-case names.
Imports System.Text.RegularExpressions
Imports System.IO
Imports AxisVM
Imports Welravik.Apps.Core
Imports Newtonsoft.Json

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by every frmMain instance and starting as True; only testLizenz changes it, and it
    ''' only ever sets it to False, so once cleared it stays cleared.
    ''' </summary>
    Public Shared LicenseOK As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Program Variables"
    Public Modul As String = "TELTEREL"                            'Der Modulname ist für alle Programmversionen gleich!
    ''' <summary>
    ''' Version, SubVersion and Release come from the executing assembly's version parts; they feed
    ''' the title bar in LoadTexts and the module info given to the updater in Setup.
    ''' </summary>
    Public Version As Integer = Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major                                                      'Versionsnummer der Applikation
    Public SubVersion As Integer = Reflection.Assembly.GetExecutingAssembly.GetName.Version.Minor                                                   'Subversion der Applikation
    Public Release As Integer = Reflection.Assembly.GetExecutingAssembly.GetName.Version.Build                                                      'Release der Applikation
    Public License As Integer
    Public CLicense As Integer                                  'Größe der Programmauslegung
    Public _fgRunFromDLL As Boolean = False

#End Region

#Region "AxisVM Objekte"


#End Region

#Region "AxisVM Variables Short Names"
    ''' <summary>
    ''' Replaced as a whole by btnImport_Click with the object deserialized from the chosen file.
    ''' </summary>
    Public XMlLoads As New LastübergabeXML

    ''' <summary>
    ''' Every resource lookup appends this suffix to its key, e.g. "str_alle" becomes "str_alle_DE";
    ''' Setup also strips it to plain letters ("DE") for the updater.
    ''' </summary>
    Public ResourceEnding As String = "_DE"

#End Region

#Region "Global Variables"
    ''' <summary>
    ''' The Exp* and Imp* values keep separate X, Y and Z values for the export and the import side,
    ''' all starting at 0.
    ''' </summary>
    Public ExpXDisplacement As Double = 0
    Public ExpYDisplacement As Double = 0
    Public ExpZDisplacement As Double = 0
    Public ImpXDisplacement As Double = 0
    Public ImpYDisplacement As Double = 0
    Public ImpZDisplacement As Double = 0
    ''' <summary>
    ''' True only while CheckAllChildren or CheckParent is changing a check mark, so code reacting
    ''' to those changes can tell them apart from user clicks.
    ''' </summary>
    Public ChangeFromCode As Boolean = False
    Public UseExistingLoadPanels As Boolean = False
    Public ImportedLinesLoads As List(Of LinesLoads)
    Public ImportedPointsLoads As List(Of PointsLoads)

    ''' <summary>
    ''' One collection serves as the autocomplete source of all four load-case text boxes set up in
    ''' LoadTexts, so a name added here is offered in every one of them.
    ''' </summary>
    Public ExportLoadCaseName As New AutoCompleteStringCollection()
    Public ImportLoadCaseName As New AutoCompleteStringCollection()
    Dim dtol As Double = 0.01
#End Region

#Region "License Test"
    ''' <summary>
    ''' Reads the license array from the AxisVM catalog and clears LicenseOK when the AxisVM major
    ''' version is below 19 or LicenseCheck rejects the dongle. With On Error GoTo, Err.Erl reports
    ''' the last numeric label passed, so the error box shows which numbered step failed.
    ''' </summary>
    Public Sub testLizenz()
        On Error GoTo FehlerBehandlung:

        Dim Licenses As Array = Nothing                         'Variablen deklarieren
        Dim CPU As Integer
        ' This local String hides the Version field, which is why the later license call uses
        ' Me.Version.
        Dim Version As String
        Dim Dummy As Long

1:
        ' The return value is ignored; the call is made for the array it writes into Licenses,
        ' using a fixed code value cast to ENationalDesignCode.
        Dummy = AxCatalog.GetMaterialNames(CType(-84542731, ENationalDesignCode), Licenses)     'Lizenz abrufen

2:
        ' When entry 3 is 3 or 4 the method returns at once, with no further checks, and LicenseOK
        ' keeps its current value.
        If Licenses(3) = 3 Or Licenses(3) = 4 Then Exit Sub

        Version = AxApp.Version
        ' The first two characters of the AxisVM version string are read as the major version,
        ' e.g. a version starting "19" gives 19 and passes, while one starting "18" gives 18 and
        ' clears LicenseOK.
        CPU = CInt(Version.Substring(0, 2))
        If CPU < 19 Then
            LicenseOK = False
            Exit Sub
        End If

5:
        ' Dongle and Lizenznehmer are kept after this method ends; Setup passes both to the
        ' updater.
        Dongle = CInt(Licenses(1))
6:
        Lizenznehmer = CStr(Licenses(2))

        ' The plugin folder is AxisVM's executable directory plus "\Plugins\", the same path Setup
        ' hands to the updater.
        If LicenseCheck.IsLicenseOK(Dongle, Modul, Me.Version, Path.GetDirectoryName(AxApp.FullExePath) & "\Plugins\") = False Then
9:
            LicenseOK = False

        End If
        Exit Sub

FehlerBehandlung:
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodInfo.GetCurrentMethod.Name).ToString
    End Sub
#End Region
    ''' <summary>
    ''' Closing for a selection step (coordinates or domains) keeps UserResult. Every other close
    ''' resets it to eurOK; the runner releases the references once the form is closed for good (a
    ''' button's DialogResult may close the form before its Click handler has run).
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If UserResult <> EUserResult.eurSelectExport And UserResult <> EUserResult.eurSelectImport And UserResult <> EUserResult.eurSelDomains Then

            UserResult = EUserResult.eurOK
        End If

    End Sub
    ''' <summary>
    ''' Counts every process on the machine named AxisVM or AxisVM_x64, not only those of the
    ''' current user session; Setup only warns when the count is above 1.
    ''' </summary>
    Public Function CheckHowManyAxisVMareOpen() As Integer
        Dim countAxisVM As Integer = 0
        Dim processes() As Process = Process.GetProcesses()
        For Each p As Process In processes
            If p.ProcessName.Equals("AxisVM") Or p.ProcessName.Equals("AxisVM_x64") Then
                countAxisVM = countAxisVM + 1
            End If
        Next p
        Return countAxisVM
    End Function
    ''' <summary>
    ''' Start-up sequence. The order matters: testLizenz needs AxCatalog and AxApp from
    ''' ConnectAxisVMVariables, and the update check needs the Dongle and Lizenznehmer values that
    ''' testLizenz stores.
    ''' </summary>
    Public Sub Setup()
        On Error GoTo FehlerBehandlung:


        Me.Icon = My.Resources.TELTEREL

1:
        Call ConnectAxisVMVariables()

2:
        testLizenz()

        ' On a failed license a dialog is shown, the form closes and the rest of the setup is
        ' skipped.
        If LicenseOK = False Then
            Dim demoLink As New frmDemoLink()
            demoLink.Text = My.Resources.ResourceManager.GetString("str_ungultigelizenz" & ResourceEnding)
            demoLink.Label1.Text = My.Resources.ResourceManager.GetString("str_keinegultigelizenzfurdasappwurde" & ResourceEnding)
            demoLink.ShowDialog()
            demoLink.Dispose()
            Me.Close()
            Exit Sub
        End If


        ' Same two-character major version as in testLizenz, here handed to the updater.
        Dim AxisVMMajorVersion = CInt(AxApp.Version.Substring(0, 2))
        Dim IngwModul As New ModulInfo With {
            .ModulName = Modul,
            .InstallierteVersion = New VersionInfo(Version, SubVersion, Release)
        }
        Dim pfad As String = Path.GetDirectoryName(AxApp.FullExePath)

        If WelravikUpdater.CheckOnStart(pfad & "\Plugins\") = True Then
            ' Only a single module, this one, is checked. The regex drops every character that is
            ' not a letter or space from ResourceEnding, so "_DE" is passed as "DE".
            Dim result As EUpdaterResult = WelravikUpdater.RunUpdateCheck(New List(Of ModulInfo) From {IngwModul}, AxisVMMajorVersion, Lizenznehmer, Dongle, pfad & "\Plugins\", True, Regex.Replace(ResourceEnding, "[^a-zA-Z ]", ""))

            If result = EUpdaterResult.urUpdate Then Me.Close()
        End If


        ' A warning only, because Setup carries on and uses the first model of the instance it
        ' connected to.
        If CheckHowManyAxisVMareOpen() > 1 Then
            MsgBox(My.Resources.ResourceManager.GetString("str_mehrereinstanzenvonaxisvmsind" & ResourceEnding))

        End If

5:
        Me.rbNachLastfall.Checked = True

6:
        ' Runs after the load-case radio button is set and only once the license and update steps
        ' have passed.
        Call LoadLoadCases()
7:
        Me.tpLastexport.Select()

        Exit Sub
FehlerBehandlung:
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodInfo.GetCurrentMethod.Name).ToString
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        UIHelper.ApplyTheme(Me)
    End Sub

    ''' <summary>
    ''' Creates the AxisVM application object only if none exists yet. It then waits for it to
    ''' finish loading and takes all model sub-objects from model 1. Last, it checks the gravity
    ''' setting and sets the language combo box.
    ''' </summary>
    Public Sub ConnectAxisVMVariables()
        On Error GoTo FehlerBehandlung:
1:
        If AxApp Is Nothing Then
            AxApp = New AxisVMApplication
        End If

        ' Busy-waits while pumping the message queue, so the form stays responsive; if AxisVM
        ' never reports Loaded, this loop does not end.
        Do While AxApp.Loaded = ELongBoolean.lbFalse
            Application.DoEvents()
        Loop

        AxApp.Visible = ELongBoolean.lbTrue

2:
        AxModels = AxApp.Models

3:
        ' Item 1 of the Models collection is used; every Ax* reference below belongs to that
        ' model.
        AxModel = AxModels(1)

        AxCatalog = AxApp.Catalog

        AxLines = AxModel.Lines
        AxLoads = AxModel.Loads
4:
        AxLoadCases = AxModel.LoadCases
5:
        AxLoadCombinations = AxModel.LoadCombinations
6:
        AxLoadGroups = AxModel.LoadGroups
7:
        AxNodes = AxModel.Nodes
8:
        AxSettings = AxModel.Settings
9:
        AxCrossSections = AxModel.CrossSections
10:
        AxMaterials = AxModel.Materials
11:
        AxNodalSupports = AxModel.NodalSupports
12:
        AxLineSupports = AxModel.LineSupports
13:
        AxLoadPanels = AxModel.LoadPanels
        AxLayers = AxModel.Layers
14:
        AxDomains = AxModel.Domains
15:
        AxMembers = AxModel.Members
        AxResults = AxModel.Results

16:
        ' GDir and G are filled by the call; GDir is the gravity direction vector.
        AxSettings.GetGravity(GDir, G)

        ' Any direction other than exactly (0, 0, -1) triggers the warning; the check compares
        ' components exactly, with no tolerance.
        If GDir.x <> 0 Or GDir.y <> 0 Or GDir.z <> -1 Then
            MsgBox(My.Resources.ResourceManager.GetString("str_dieerdbeschleunigungwirktnicht" & ResourceEnding))
        End If

        ' The combo box order is German, French, Czech, Slovak, Polish, and every other
        ' language falls to index 5 (English).
        If AxSettings.ProgramLanguage = ELanguage.lngGerman Then
            cbSprache.SelectedIndex = 0
        Else
            If AxSettings.ProgramLanguage = ELanguage.lngFrench Then
                cbSprache.SelectedIndex = 1
            Else
                If AxSettings.ProgramLanguage = ELanguage.lngCzech Then
                    cbSprache.SelectedIndex = 2
                Else
                    If AxSettings.ProgramLanguage = ELanguage.lngSlovakian Then
                        cbSprache.SelectedIndex = 3
                    Else
                        If AxSettings.ProgramLanguage = ELanguage.lngPolish Then
                            cbSprache.SelectedIndex = 4
                        Else
                            cbSprache.SelectedIndex = 5
                        End If
                    End If
                End If
            End If

        End If

        Exit Sub
FehlerBehandlung:
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodInfo.GetCurrentMethod.Name).ToString
    End Sub
    ''' <summary>
    ''' Drops the references that ConnectAxisVMVariables set, roughly in reverse: sub-objects first,
    ''' then the model, the model collection and the application.
    ''' </summary>
    Public Sub DisconnectAxisVMVariables()
        On Error GoTo FehlerBehandlung:

1:
        AxMembers = Nothing
        AxDomains = Nothing
        AxResults = Nothing
        AxLayers = Nothing
        AxLineSupports = Nothing
        AxLoadPanels = Nothing
        AxNodalSupports = Nothing
        AxMaterials = Nothing
        AxCrossSections = Nothing
        AxSettings = Nothing
        AxNodes = Nothing
2:
        AxLoadGroups = Nothing
        AxLoadCombinations = Nothing
        AxLoadCases = Nothing
3:
        AxLoads = Nothing
        AxLines = Nothing
        AxCatalog = Nothing
5:
        AxModel = Nothing

6:
        AxModels = Nothing
7:
        If AxApp IsNot Nothing Then
            AxApp = Nothing
        End If

        Exit Sub
FehlerBehandlung:
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodInfo.GetCurrentMethod.Name).ToString
    End Sub

    ''' <summary>
    ''' Every caption is looked up as key plus ResourceEnding; a key missing for the current suffix
    ''' gives Nothing from the resource manager.
    ''' </summary>
    Public Sub LoadTexts()
        Me.Text = My.Resources.ResourceManager.GetString("strMainFormTitle" & ResourceEnding) & " " & Me.Version & "." & Me.SubVersion
        Me.tpLastimport.Text = My.Resources.ResourceManager.GetString("strLastImport" & ResourceEnding)
        Me.tpLastexport.Text = My.Resources.ResourceManager.GetString("strLastExport" & ResourceEnding)
        Me.gbLastKombination.Text = My.Resources.ResourceManager.GetString("str_belastung" & ResourceEnding)
        Me.rbNachLastfall.Text = My.Resources.ResourceManager.GetString("str_nachlastfall" & ResourceEnding)
        Me.rbNachLastkomb.Text = My.Resources.ResourceManager.GetString("str_nachlastkombination" & ResourceEnding)
        Me.rbAutoKomb.Text = My.Resources.ResourceManager.GetString("str_automatischekombination" & ResourceEnding)
        Me.btnAlle.Text = My.Resources.ResourceManager.GetString("str_alle" & ResourceEnding)
        Me.btnKeine.Text = My.Resources.ResourceManager.GetString("str_keine" & ResourceEnding)
        Me.gbWand.Text = My.Resources.ResourceManager.GetString("str_wande" & ResourceEnding)
        Me.cbEigengewichtLine.Text = My.Resources.ResourceManager.GetString("str_eigengewichtautomatischberechnen" & ResourceEnding)
        Me.cbZusatzLine.Text = My.Resources.ResourceManager.GetString("str_zusatzfuraufbau" & ResourceEnding)
        Me.gbStutze.Text = My.Resources.ResourceManager.GetString("str_stutzen" & ResourceEnding)
        Me.cbEigengewichtP.Text = My.Resources.ResourceManager.GetString("str_eigengewichtautomatischberechnen" & ResourceEnding)
        Me.cbZusatzPoint.Text = My.Resources.ResourceManager.GetString("str_zusatzfuraufbau" & ResourceEnding)
        Me.gbUrsprung.Text = My.Resources.ResourceManager.GetString("str_einfugepunkt" & ResourceEnding)
        Me.gbUrsprung1.Text = My.Resources.ResourceManager.GetString("str_ursprung" & ResourceEnding)
        Me.btnCoordExp.Text = My.Resources.ResourceManager.GetString("str_ubernehmen" & ResourceEnding)
        Me.btnCoordImp.Text = My.Resources.ResourceManager.GetString("str_ubernehmen" & ResourceEnding)
        Me.gbElemente.Text = My.Resources.ResourceManager.GetString("str_elemente" & ResourceEnding)
        Me.rbAll.Text = My.Resources.ResourceManager.GetString("str_alleelemente" & ResourceEnding)
        Me.rbAuswahl.Text = My.Resources.ResourceManager.GetString("str_nurausgewahlte" & ResourceEnding)
        Me.btnAuswahl.Text = My.Resources.ResourceManager.GetString("str_auswahl" & ResourceEnding)
        Me.btnDXFexp.Text = My.Resources.ResourceManager.GetString("str_hilfsdxfexportieren" & ResourceEnding)
        Me.btnDXFimp.Text = My.Resources.ResourceManager.GetString("str_hilfsdxfimportieren" & ResourceEnding)
        Me.btnExport.Text = My.Resources.ResourceManager.GetString("str_lastenexportieren" & ResourceEnding)
        Me.btnImport.Text = My.Resources.ResourceManager.GetString("str_lastfalleladen" & ResourceEnding)
        Me.gbLoadDistr.Text = My.Resources.ResourceManager.GetString("str_lastverteilung" & ResourceEnding)
        Me.rbDetailed.Text = My.Resources.ResourceManager.GetString("str_genaueverteilung" & ResourceEnding)
        Me.rbDurchschnitt.Text = My.Resources.ResourceManager.GetString("str_konstanteverteilung" & ResourceEnding)
        Me.gbWandsegment.Text = My.Resources.ResourceManager.GetString("str_wandsegment" & ResourceEnding)
        Me.rbTotalLenght.Text = My.Resources.ResourceManager.GetString("str_ganzelange" & ResourceEnding)
        Me.rbMeshSize.Text = My.Resources.ResourceManager.GetString("str_netzgrosse" & ResourceEnding)
        Me.rbUserDef.Text = My.Resources.ResourceManager.GetString("str_benutzerdefiniert" & ResourceEnding)
        Me.rbTotal.Text = My.Resources.ResourceManager.GetString("str_total" & ResourceEnding)
        Me.rbPosNeg.Text = My.Resources.ResourceManager.GetString("str_positivnegativ" & ResourceEnding)
        Me.gbDateiImport.Text = My.Resources.ResourceManager.GetString("str_dateieinstellungen" & ResourceEnding)
        Me.lblImportFile.Text = My.Resources.ResourceManager.GetString("str_importdatei" & ResourceEnding)
        Me.gbLastfallZuw.Text = My.Resources.ResourceManager.GetString("str_lastfallzuweisung" & ResourceEnding)
        Me.btnCancel.Text = My.Resources.ResourceManager.GetString("str_abbrechen" & ResourceEnding)
        Me.btnOK.Text = My.Resources.ResourceManager.GetString("str_lastenimportieren" & ResourceEnding)
        Me.dgLoads.Columns("clImport").HeaderText = My.Resources.ResourceManager.GetString("str_importierterlastfall" & ResourceEnding)
        Me.dgLoads.Columns("clLoadCase").HeaderText = My.Resources.ResourceManager.GetString("str_lastfallimmodell" & ResourceEnding)
        Me.dgLoads.Columns("clLoadgroup").HeaderText = My.Resources.ResourceManager.GetString("str_lastfallgruppe" & ResourceEnding)
        Me.dgLoads.Columns("clNewName").HeaderText = My.Resources.ResourceManager.GetString("str_neuerlastfallname" & ResourceEnding)

        ' Item 0 of each of these combo boxes is the "new load case" entry. It is only replaced
        ' when the box already has items, so calling this before the lists are filled does not
        ' throw.
        If Me.cbbEigengewichtLine.Items.Count > 0 Then
            Me.cbbEigengewichtLine.Items(0) = My.Resources.ResourceManager.GetString("str_neuerlastfall" & ResourceEnding)
        End If

        If Me.cbbEigengewichtP.Items.Count > 0 Then
            Me.cbbEigengewichtP.Items(0) = My.Resources.ResourceManager.GetString("str_neuerlastfall" & ResourceEnding)
        End If

        If Me.cbbZusatzLine.Items.Count > 0 Then
            Me.cbbZusatzLine.Items(0) = My.Resources.ResourceManager.GetString("str_neuerlastfall" & ResourceEnding)
        End If
        If Me.cbbZusatzPoint.Items.Count > 0 Then
            Me.cbbZusatzPoint.Items(0) = My.Resources.ResourceManager.GetString("str_neuerlastfall" & ResourceEnding)
        End If

        ' Root node 0 of the load-case tree gets its caption here, also only when the tree already
        ' has nodes.
        If Me.tvLoadCases.Nodes.Count > 0 Then
            Me.tvLoadCases.Nodes(0).Text = My.Resources.ResourceManager.GetString("str_unabhangig" & ResourceEnding)
        End If


        Me.tbEigengewichtLLoadCase.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.tbEigengewichtLLoadCase.AutoCompleteCustomSource = Me.ExportLoadCaseName
        Me.tbEigengewichtPLoadCase.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.tbEigengewichtPLoadCase.AutoCompleteCustomSource = Me.ExportLoadCaseName

        Me.tbZusatzPLoadCase.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.tbZusatzPLoadCase.AutoCompleteCustomSource = Me.ExportLoadCaseName

        Me.tbZusatzLLoadCase.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.tbZusatzLLoadCase.AutoCompleteCustomSource = Me.ExportLoadCaseName


        Me.gbKomponenten.Text = My.Resources.ResourceManager.GetString("strKomponenten" & ResourceEnding)
        Me.lblW.Text = My.Resources.ResourceManager.GetString("str_wande" & ResourceEnding)
        Me.lblS.Text = My.Resources.ResourceManager.GetString("str_stutzen" & ResourceEnding)
        Me.lblMeldung.Text = My.Resources.ResourceManager.GetString("strMeldung" & ResourceEnding)

    End Sub
    ''' <summary>
    ''' Copies the parent's check state to its direct children only; grandchildren are not visited.
    ''' </summary>
    Public Sub CheckAllChildren(ByVal tNode As TreeNode)
        Dim previous As Boolean
        For Each lNode As TreeNode In tNode.Nodes
            ' Setting Checked raises the tree's check events right away, so the flag is set before
            ' each assignment and cleared after it.
            ChangeFromCode = True
            previous = lNode.Checked
            lNode.Checked = tNode.Checked

            ' The combo boxes are only updated when a child's state really changed, so a child
            ' that already matched is neither added again nor removed.
            If previous <> lNode.Checked Then
                If lNode.Checked Then
                    AddRemoveItemtoCbbs(lNode.Text, True)
                Else
                    AddRemoveItemtoCbbs(lNode.Text, False)
                End If
            End If

            ChangeFromCode = False
        Next

    End Sub
    ''' <summary>
    ''' Ticks the parent only if every child is ticked and unticks it as soon as one child is not.
    ''' With no children the loop never runs and "all" stays True, so the parent ends up ticked.
    ''' </summary>
    Public Sub CheckParent(ByVal tNode As TreeNode)
        Dim all As Boolean = True
        Dim none As Boolean = True
        Dim i As Integer

        For i = 0 To tNode.Nodes.Count - 1
            If tNode.Nodes(i).Checked Then none = False
            If Not tNode.Nodes(i).Checked Then all = False
        Next

        ChangeFromCode = True

        If all Then
            tNode.Checked = True
        Else
            tNode.Checked = False
        End If
        ChangeFromCode = False

    End Sub
    ''' <summary>
    ''' Returns False when an enabled option lacks input. A self-weight option with the "new load
    ''' case" entry selected needs a load-case name. An additional-load option needs its value box
    ''' filled.
    ''' </summary>
    Public Function CheckFields() As Boolean
        Dim allSeletected As Boolean = True

        ' Reads the item at SelectedIndex, so a combo box with nothing selected (index -1) throws
        ' here instead of returning False.
        If cbEigengewichtLine.Checked And cbbEigengewichtLine.Items(cbbEigengewichtLine.SelectedIndex) = My.Resources.ResourceManager.GetString("str_neuerlastfall" & ResourceEnding) And tbEigengewichtLLoadCase.Text = "" Then
            allSeletected = False
        End If
        If cbEigengewichtP.Checked And cbbEigengewichtP.Items(cbbEigengewichtP.SelectedIndex) = My.Resources.ResourceManager.GetString("str_neuerlastfall" & ResourceEnding) And tbEigengewichtPLoadCase.Text = "" Then
            allSeletected = False
        End If

        If (cbZusatzLine.Checked And tbZusatzLine.Text = "") Then allSeletected = False
        If (cbZusatzPoint.Checked And tbZusatzPoint.Text = "") Then allSeletected = False

        Return allSeletected
    End Function
    ''' <summary>
    ''' Both coordinate buttons close the form. Because UserResult is set to a selection value
    ''' first, FormClosing leaves it unchanged.
    ''' </summary>
    Private Sub btnCoord_Click(sender As Object, e As EventArgs) Handles btnCoordExp.Click, btnCoordImp.Click


        If sender Is Me.btnCoordExp Then
            UserResult = EUserResult.eurSelectExport
        Else
            UserResult = EUserResult.eurSelectImport
        End If


        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns the unit direction from SNode to ENode. For example, (0,0,0) to (3,4,0) gives length
    ''' 5 and the result (0.6, 0.8, 0). Equal points give length 0, and the zero vector is returned
    ''' instead of dividing by zero.
    ''' </summary>
    Public Function CalculateVector(ByVal SNode As RPoint3d, ByVal ENode As RPoint3d) As RPoint3d
        Dim Vector As New RPoint3d
        ' Function with calculates the Vector between the given points
        Dim fLength As Double

        fLength = Math.Sqrt((ENode.z - SNode.z) ^ 2 + (ENode.x - SNode.x) ^ 2 + (ENode.y - SNode.y) ^ 2)

        If fLength > 0 Then
            Vector.x = (ENode.x - SNode.x) / fLength
            Vector.y = (ENode.y - SNode.y) / fLength
            Vector.z = (ENode.z - SNode.z) / fLength
        Else
            Vector.x = 0
            Vector.y = 0
            Vector.z = 0
        End If

        Return Vector

    End Function
    ''' <summary>
    ''' Same calculation as the RPoint3d overload, taking MyRPoint3d inputs but still returning an
    ''' RPoint3d.
    ''' </summary>
    Public Function CalculateVector(ByVal SNode As MyRPoint3d, ByVal ENode As MyRPoint3d) As RPoint3d
        Dim Vector As New RPoint3d
        ' Function with calculates the Vector between the given points
        Dim fLength As Double

        fLength = Math.Sqrt((ENode.z - SNode.z) ^ 2 + (ENode.x - SNode.x) ^ 2 + (ENode.y - SNode.y) ^ 2)

        If fLength > 0 Then
            Vector.x = (ENode.x - SNode.x) / fLength
            Vector.y = (ENode.y - SNode.y) / fLength
            Vector.z = (ENode.z - SNode.z) / fLength
        Else
            Vector.x = 0
            Vector.y = 0
            Vector.z = 0
        End If

        Return Vector

    End Function
    ''' <summary>
    ''' Reads the selected file as JSON into XMlLoads and builds LoadCasesOrganization with one
    ''' entry per distinct load-case name. Line loads are scanned first, then point loads, in order
    ''' of first appearance. Line names A, B, A and point names B, C give A, B, C.
    ''' </summary>
    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click

        Dim tbFileName As String = Me.tbFileNameImport.Text


        ' A missing or unreadable file, invalid JSON, or a file whose LineLoads or PointLoads list
        ' is absent ends in the Catch. The message is shown, and Panel1 stays hidden.
        Try

            'Load the result of import
            Dim settings As JsonSerializerSettings = New JsonSerializerSettings With {
                .Formatting = Formatting.Indented,
                 .TypeNameHandling = TypeNameHandling.None,
                .TypeNameAssemblyFormatHandling = TypeNameAssemblyFormatHandling.Full
            }

            ' TypeNameHandling.None means no type names in the JSON are acted on; the shape is set
            ' only by LastübergabeXML.
            XMlLoads = JsonConvert.DeserializeObject(Of LastübergabeXML)(File.ReadAllText(tbFileName), settings)


            'Get only the Load Cases Name for organization Data Set 
            LoadCasesOrganization = New List(Of LoadCaseOrganization)
            For i = 0 To XMlLoads.LineLoads.Count - 1
                ' Names are compared exactly, so entries differing only in case or spacing count
                ' as separate load cases.
                If LoadCasesOrganization.Any(Function(x) x.ImportedLoadCase = XMlLoads.LineLoads(i).LoadCaseName) = False Then

                    Dim LC As New LoadCaseOrganization

                    LC.ImportedLoadCase = XMlLoads.LineLoads(i).LoadCaseName
                    LoadCasesOrganization.Add(LC)

                End If

            Next

            For i = 0 To XMlLoads.PointLoads.Count - 1
                If LoadCasesOrganization.Any(Function(x) x.ImportedLoadCase = XMlLoads.PointLoads(i).LoadCaseName) = False Then

                    Dim LC As New LoadCaseOrganization

                    LC.ImportedLoadCase = XMlLoads.PointLoads(i).LoadCaseName
                    LoadCasesOrganization.Add(LC)

                End If


            Next

            ' The panel is filled from the list just built, and only then made visible.
            Call LoadLoadCasesPanel()

            Me.Panel1.Visible = True

        Catch ex As Exception
            MsgBox("Description: " & ex.Message & vbNewLine & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

End Class
