' Form helpers for the reinforcement-design plugin's main window, plus the XML container class for
' reinforcement lists. SaveSettings writes grid rows and numeric inputs to My.Settings as
' pipe-delimited strings and scaled numbers. testLizenz and DKeyCheck decide whether the plugin
' runs as a demo; DKeyCheck compares each key-file line against MHash. The Shown handler uses
' SharedVariables.UserResult to choose between validating a slab selection, rebuilding the
' reinforcement definition, or doing nothing. The remaining handlers keep shared flags in sync
' with controls, then refill the As grid with readAsForMask and recompute with
' RecalculateReinfValues.
#Region "Imports"

Imports System.Runtime.InteropServices
Imports AxisVMDotNetPluginInterface_v2._3.FW4
Imports System.Reflection
Imports System.IO

Imports AxisVM
Imports System.Xml.Serialization
Imports Welravik.Apps.Core

Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Windows.Forms.DataVisualization.Charting
Imports ABV.LanguageMgr


#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region "Form functions & Methods"


    ''' <summary>
    ''' Persists the form state for the current user. Values shown in display units are multiplied
    ''' by the SharedVariables.Units multipliers before storing, and My.Settings.Save at the end
    ''' commits everything at once.
    ''' </summary>
    Private Sub SaveSettings()

        'Hier in der Applikation
        'User.config: Zu jedem Benutzer wirksame Einstellungen.

        Dim ReinforcementSetting As String
        ' Each entry holds one reinforcement grid row as 12 pipe-separated fields: diameter,
        ' spacing, As, then the nine layer option flags in the order written below.
        Dim ReinforcementList As New Collections.Specialized.StringCollection()

        Dim ConstraintSetting As String
        ' Each entry holds one constraint row of nine pipe-separated cell values. An empty grid
        ' stores an empty collection.
        Dim ConstraintList As New Collections.Specialized.StringCollection()

        For Each gvRow As DataGridViewRow In GridReinfParams.Rows

            ReinforcementSetting = CStr(gvRow.Cells("ColumnDiameter").Value * SharedVariables.Units.RebarDiaMultiplier) _
                                       & "|" & CStr(gvRow.Cells("ColumnSpacing").Value * SharedVariables.Units.RebarDistanceMultiplier) _
                                       & "|" & CStr(gvRow.Cells("clAs").Value * SharedVariables.Units.ReinfAreaMultiplier) _
                                       & "|" & CStr(gvRow.Cells("ColumnOptionAll").Value) & "|" & CStr(gvRow.Cells("ColumnOptionTop").Value) _
                                       & "|" & CStr(gvRow.Cells("ColumnOptionBottom").Value) & "|" & CStr(gvRow.Cells("ColumnOptionX").Value) _
                                       & "|" & CStr(gvRow.Cells("ColumnOptionY").Value) & "|" & CStr(gvRow.Cells("ColumnOptionXTop").Value) _
                                       & "|" & CStr(gvRow.Cells("ColumnOptionXBottom").Value) & "|" & CStr(gvRow.Cells("ColumnOptionYTop").Value) _
                                       & "|" & CStr(gvRow.Cells("ColumnOptionYBottom").Value)

            ReinforcementList.Add(ReinforcementSetting)

        Next

        For Each r As DataGridViewRow In dgvReinfConstr.Rows

            ' Only the first row holds geometric distances, so only its nine cells are scaled by
            ' GeoDistanceMultiplier. Later rows are stored exactly as their cells read.
            If r.Index = 0 Then 'Zeile 1 in Array
                ConstraintSetting = CStr(r.Cells(0).Value * SharedVariables.Units.GeoDistanceMultiplier) _
                                      & "|" & CStr(r.Cells(1).Value * SharedVariables.Units.GeoDistanceMultiplier) _
                                      & "|" & CStr(r.Cells(2).Value * SharedVariables.Units.GeoDistanceMultiplier) _
                                      & "|" & CStr(r.Cells(3).Value * SharedVariables.Units.GeoDistanceMultiplier) _
                                      & "|" & CStr(r.Cells(4).Value * SharedVariables.Units.GeoDistanceMultiplier) _
                                      & "|" & CStr(r.Cells(5).Value * SharedVariables.Units.GeoDistanceMultiplier) _
                                      & "|" & CStr(r.Cells(6).Value * SharedVariables.Units.GeoDistanceMultiplier) _
                                      & "|" & CStr(r.Cells(7).Value * SharedVariables.Units.GeoDistanceMultiplier) _
                                      & "|" & CStr(r.Cells(8).Value * SharedVariables.Units.GeoDistanceMultiplier)

                ConstraintList.Add(ConstraintSetting)
            Else
                ConstraintSetting = CStr(r.Cells(0).Value) _
                & "|" & CStr(r.Cells(1).Value) _
                & "|" & CStr(r.Cells(2).Value) _
                & "|" & CStr(r.Cells(3).Value) _
                & "|" & CStr(r.Cells(4).Value) _
                & "|" & CStr(r.Cells(5).Value) _
                & "|" & CStr(r.Cells(6).Value) _
                & "|" & CStr(r.Cells(7).Value) _
                & "|" & CStr(r.Cells(8).Value)

                ConstraintList.Add(ConstraintSetting)

            End If

        Next

        My.Settings.ReinfList = ReinforcementList
        My.Settings.ConstraintsList = ConstraintList

        ' The layer mode is saved as four independent radio-button booleans, not as a single
        ' value.
        My.Settings.CbxRebarType = CbxRebarType.SelectedIndex
        My.Settings.cbBaseAdditionalChecked = rbBaseAdditional.Checked
        My.Settings.cbNoBaseChecked = rbNoBase.Checked

        My.Settings.cbDifferentforEachLayerChecked = rbDifferentEach.Checked
        My.Settings.cbDifferentTopBottomChecked = rbDifferentTopBottom.Checked
        My.Settings.cbDifferentXYChecked = rbDifferentXY.Checked
        My.Settings.cbSameChecked = rbSameforAll.Checked

        My.Settings.CoverValue = NudCover.Value * SharedVariables.Units.PropThicknessMultiplier
        My.Settings.Dall = nudDAll.Value * SharedVariables.Units.RebarDiaMultiplier
        My.Settings.Sall = nudSAll.Value * SharedVariables.Units.RebarDistanceMultiplier

        My.Settings.Dtop = nudDTopReinf.Value * SharedVariables.Units.RebarDiaMultiplier
        My.Settings.S_top = nudSTopReinf.Value * SharedVariables.Units.RebarDistanceMultiplier
        My.Settings.Dbottom = nudDBottomReinf.Value * SharedVariables.Units.RebarDiaMultiplier
        My.Settings.Sbottom = nudSBottomReinf.Value * SharedVariables.Units.RebarDistanceMultiplier
        My.Settings.Dx = nudDxDirection.Value * SharedVariables.Units.RebarDiaMultiplier
        My.Settings.Sx = nudSxDirection.Value * SharedVariables.Units.RebarDistanceMultiplier
        My.Settings.Dy = nudDyDirection.Value * SharedVariables.Units.RebarDiaMultiplier
        My.Settings.Sy = nudSyDirection.Value * SharedVariables.Units.RebarDistanceMultiplier

        My.Settings.Dxtop = nudDxTop.Value * SharedVariables.Units.RebarDiaMultiplier
        My.Settings.Sxtop = nudSxTop.Value * SharedVariables.Units.RebarDistanceMultiplier
        My.Settings.Dxbottom = nudDxBottom.Value * SharedVariables.Units.RebarDiaMultiplier
        My.Settings.Sxbottom = nudSxBottom.Value * SharedVariables.Units.RebarDistanceMultiplier
        My.Settings.Dytop = nudDyTop.Value * SharedVariables.Units.RebarDiaMultiplier
        My.Settings.Sytop = nudSyTop.Value * SharedVariables.Units.RebarDistanceMultiplier
        My.Settings.Dybottom = nudDyBottom.Value * SharedVariables.Units.RebarDiaMultiplier
        My.Settings.Sybottom = nudSyBottom.Value * SharedVariables.Units.RebarDistanceMultiplier

        My.Settings.tbGridSize = tbGrid.Text
        ' Grid size is stored as raw text, with no unit scaling or validation.
        My.Settings.MaxIter = nudMaxIt.Value


        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Shared by the four layer-definition radio buttons. A radio switch raises CheckedChanged on
    ''' both the unchecked and the checked button, so this body runs twice per switch.
    ''' </summary>
    Private Sub rbSameforAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSameforAll.CheckedChanged, rbDifferentEach.CheckedChanged, rbDifferentXY.CheckedChanged, rbDifferentTopBottom.CheckedChanged


        ChangeReinfDefinition()
        ' The As grid and recalculation need a slab selection, so without one only the definition
        ' layout is updated.
        If SelectedSlabs = True Then
            'hier auch rblTopBottom...checked tbOptionLayer anspassen und AS berechnen

            readAsForMask() 'Grid mit Bewehrungswerten fÜllen
            RecalculateReinfValues()
            'berechne Bewehrung
        End If

    End Sub

    ''' <summary>
    ''' Sets DEMOVERSION from the catalog answer and, failing that, from LicenseCheck. On a failed
    ''' check it shows the no-license dialog, releases the AxisVM objects and closes the form. Any
    ''' runtime error only shows a message box.
    ''' </summary>
    Public Sub testLizenz()

        On Error GoTo Err_handler

        Dim oMaterialName As Array
        Dim i As Long

        ' The returned array is read at indices 1, 2 and 3 below, so it must hold at least four
        ' entries.
        i = AxisVMVariables.AxApp.Catalog.GetMaterialNames(CType(-84542731, ENationalDesignCode), oMaterialName) 'eigentlicher Aufruf

        ' An entry of 3 or 4 at index 3 turns demo mode off and skips every later check.
        If (oMaterialName(3) = 3) Or (oMaterialName(3) = 4) Then
            SharedVariables.DEMOVERSION = False
            Exit Sub
        End If


        Dim axisversion As Integer

        ' The first two characters of the version string are read as the major version, e.g. "15…"
        ' gives 15.
        axisversion = CInt(AxisVMVariables.AxApp.Version.Substring(0, 2))

        'exit if version < 15 ->schaffen Plattenbemessung nicht
        If axisversion < 15 Then Exit Sub

        SharedVariables.Dongle = oMaterialName(1)
        SharedVariables.Lizenznehmer = oMaterialName(2)


        ' The license is looked up in the Plugins folder beside the host executable.
        Dim LicFolder As String = System.IO.Path.GetDirectoryName(AxisVMVariables.AxApp.FullExePath) & "\Plugins\"
        If Not LicenseCheck.IsLicenseOK(SharedVariables.Dongle, "ABV", SharedVariables.Version, LicFolder) Then ' License check.

            SharedVariables.DEMOVERSION = True


            Dim _frmMsg As New frmMsgNoLicense()
            _frmMsg.ShowDialog()
            _frmMsg.Dispose()


            AxisVMVariables.ReleaseAxisVMVariables()

            Me.Close()

        End If

        Exit Sub

Err_handler:
        MsgBox(Err.Source & vbNewLine & Err.Description)
    End Sub


    ''' <summary>
    ''' Scans plugins\Lizenz.ikey line by line. The text before the first space of each line is
    ''' compared with MHash("ABV", Version, Lizenz), and the result is True if any line matches. A
    ''' missing file sets demo mode, releases the AxisVM objects and closes the form.
    ''' </summary>
    Public Function DKeyCheck(ByVal Lizenz As Integer) As Boolean
        On Error GoTo Err_handler

        Dim CheckCount As Integer
        ' FreeFile supplies an unused file number for the classic FileOpen/LineInput/FileClose
        ' calls.
        CheckCount = FreeFile()

        Dim HashWert As String

        ' The Double hash is compared as text against each line's leading token, so the key file
        ' must hold it in the same string form.
        HashWert = MHash("ABV", SharedVariables.Version, Lizenz)


        DKeyCheck = False

        SharedVariables.Path = System.IO.Path.GetDirectoryName(AxisVMVariables.AxApp.FullExePath)

        If FileExists(SharedVariables.Path & "\plugins\Lizenz.ikey") = True Then
            'DKey test

            Dim z As String
            Dim ZeileCount As String

            FileOpen(CheckCount, SharedVariables.Path & "\plugins\Lizenz.ikey", OpenMode.Input)
            Do Until EOF(CheckCount) = True

                z = LineInput(CheckCount)

                If z.Contains("Lizenznehmer: ") Then
                    ' Takes everything from the first space to the end of the line, so the stored
                    ' customer name keeps that leading space.
                    SharedVariables.KundenName = z.Substring(z.IndexOf(" "), z.Length - z.IndexOf(" "))
                End If

                ' Each line is expected to contain a space. The token before it is the candidate
                ' hash.
                ZeileCount = z.Substring(0, z.IndexOf(" "))

                If ZeileCount = HashWert Then
                    DKeyCheck = True
                Else

                    ' Once a line has matched, later non-matching lines keep the result True.
                    DKeyCheck = DKeyCheck
                End If

            Loop

            FileClose(CheckCount)
        Else
            DKeyCheck = False
            SharedVariables.DEMOVERSION = True

            AxisVMVariables.ReleaseAxisVMVariables()
            Me.Close()

            Exit Function
        End If


        Exit Function

Err_handler:
        MsgBox(Err.Source & vbNewLine & Err.Description)
    End Function

    ' Hashfolge für DKey
    ' "Programmname", "verion", "SW Key Nr." CStr(102) -> CStr("Stabstahl", 97, 102)
    Public Function MHash(ByVal ModulT As String, Version As Integer, ByVal Lizenz As Integer) As Double
        ' Both values are Doubles that are built up through string concatenation and converted
        ' back by implicit conversion.
        Dim Hilf, Hilf1 As Double
        Dim A As Integer
        Dim i As Integer

        ' Each character of the upper-cased name adds its ASCII code as digits. For "ABV" this
        ' gives "65", "66", "86", so Hilf becomes 656686. The leading "0" from CStr of the initial
        ' 0 is dropped by the conversion.
        ModulT = UCase(ModulT)
        A = Len(ModulT)
        For i = 1 To A
            Hilf = CStr(Hilf) & CStr(Asc(Mid(ModulT, i, 1)))
        Next

        Hilf1 = Hilf
        ' A one-digit version is zero-padded so it always adds two digits. Version 5 appends "05",
        ' then the license number's digits follow.
        If (Version < 10) Then Hilf1 = CStr(Hilf1) & CStr(0)
        Hilf1 = CStr(Hilf1) & CStr(Version) & CStr(Lizenz)
        ' Keeps the fractional part of the number times the constant and scales it by 10^12,
        ' truncating to a whole number.
        Hilf1 = Int(10 ^ 12 * (Hilf1 * 0.6180339887498949 - Int(Hilf1 * 0.6180339887498949)))
        MHash = Hilf1
    End Function

    ''' <summary>
    ''' Dir returns the matching file name, or an empty string when nothing matches. With errors
    ''' suppressed, a failing Dir leaves sTemp as Nothing, which VB compares equal to "", so the
    ''' result is False. Wildcards in the path are also matched.
    ''' </summary>
    Public Function FileExists(ByVal File As String) As Boolean
        On Error Resume Next
        Dim sTemp As String
        FileExists = False
        sTemp = Dir(File)
        FileExists = Not (sTemp = "")
    End Function

    Private Sub rbCoverfromSlab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCoverfromSlab.CheckedChanged
        SharedVariables.bolCoverfromSlab = rbCoverfromSlab.Checked
    End Sub

    ''' <summary>
    ''' Restores default settings and saves them, but does not reload the controls. btnReset does
    ''' that as well.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        My.Settings.Reset()
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Acts on the state left in UserResult when the form appears. eurReinfGeneration does nothing
    ''' beyond a debug print.
    ''' </summary>
    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If SharedVariables.UserResult = EUserResult.eurReinfGeneration Then

            Debug.Print("exited")

        Else

            If SharedVariables.UserResult = EUserResult.eurAfterSelect Then

                Debug.Print("went in to change")
                ' With no slab selected, the user is told, the state goes back to eurOK, and
                ' BaseReinfOnOff is skipped.
                If AxisVMVariables.AxDomains.GetSelectedSlabIds(SelDomains) = 0 Then
                    MsgBox(My.Resources.Resources.ResourceManager.GetString("strNoSlab_" & SharedVariables.Resourcelang))
                    SharedVariables.UserResult = EUserResult.eurOK
                    Exit Sub
                End If

                ' Every selected domain must already have reinforcement parameters. The first one
                ' without them aborts the selection step.
                For n As Integer = LBound(SelDomains) To UBound(SelDomains)
                    If AxisVMVariables.AxDomains.Item(SelDomains(n)).ReinforcementParametersExists = ELongBoolean.lbFalse Then
                        MsgBox(My.Resources.Resources.ResourceManager.GetString("strNoParameter_" & SharedVariables.Resourcelang), MsgBoxStyle.Exclamation)
                        SharedVariables.UserResult = EUserResult.eurOK
                        Exit Sub
                    End If

                Next

                afterSelection()

            ElseIf SharedVariables.UserResult = EUserResult.eurNothing Then

                SharedVariables.UserResult = EUserResult.eurOK
                ChangeReinfDefinition()

            End If

            ' Runs for the eurAfterSelect, eurNothing and any other non-generation state that gets
            ' past the checks above.
            BaseReinfOnOff()

        End If

    End Sub

    ''' <summary>
    ''' Reads mesh results for every domain to design, one at a time. DomainListIndex is set and
    ''' NodesInfo is replaced with an empty list before each ReadAllMeshResults call, so each pass
    ''' starts with a fresh node list for domain i.
    ''' </summary>
    Public Sub ReadResults()

        ProgressBar1.Visible = True
        ' Lets the progress bar paint before the blocking loop starts.
        Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor

        For i As Integer = 0 To AxisVMVariables.DomainstoDesign.Count - 1

            AxisVMVariables.DomainListIndex = i
            'reordering the slabdomains for this calculation
            AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).NodesInfo = New Generic.List(Of MeshNodeInfo)

            ' List of selected nodes

            AxisVMInputData.ReadAllMeshResults()

        Next

        Me.Cursor = Cursors.Default
        ProgressBar1.Visible = False
        Me.BringToFront()

        Exit Sub


    End Sub

    Private Sub rbEnvelope_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEnvelope.CheckedChanged, rbCritical.CheckedChanged, rbCase.CheckedChanged
        LoadComponent()
    End Sub

    ''' <summary>
    ''' Maps the combo index to a flat result index. Load cases come first, then combinations, then
    ''' envelopes, then critical results. With 3 cases and 2 combinations, envelope index 1 gives
    ''' 3+2+1 = 6.
    ''' </summary>
    Private Sub cbComponent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbComponent.SelectedIndexChanged

        If rbCase.Checked = True Then
            SharedVariables.SelectedNodeInfoList = cbComponent.SelectedIndex
        ElseIf rbEnvelope.Checked = True Then
            ' Envelope entries start after all load cases and combinations.
            SharedVariables.SelectedNodeInfoList = AxisVMVariables.AxLoadCases.Count + AxisVMVariables.AxLoadCombinations.Count + cbComponent.SelectedIndex

        ElseIf rbCritical.Checked = True Then
            'Determine the nr of envelopes so that the index of the component may be shifted with the nr of envelopes
            Dim nrOfEnvelopes As Integer = 0
            Dim Etype As AxisVM.EAnalysisType
            ' Only envelopes whose analysis type has result cases are counted. Envelope indices
            ' here run from 1 to Count.
            For i As Integer = 1 To AxisVMVariables.AxEnvelopes.Count
                Etype = AxisVMVariables.AxEnvelopes.get_AnalysisType(i)
                If (AxisVMVariables.AxResults.get_ResultCaseCount(AxisVMVariables.AxEnvelopes.get_AnalysisType(i)) > 0) Then
                    nrOfEnvelopes += 1
                End If

            Next

            ' With 3 cases, 2 combinations, 2 envelopes that have results and component 0, the
            ' index is 7.
            SharedVariables.SelectedNodeInfoList = AxisVMVariables.AxLoadCases.Count + AxisVMVariables.AxLoadCombinations.Count + nrOfEnvelopes + cbComponent.SelectedIndex
            Debug.Print("loadCases count = " & CStr(AxisVMVariables.AxLoadCases.Count))
            Debug.Print("AxLoadCombinations.Count = " & CStr(AxisVMVariables.AxLoadCombinations.Count))
            Debug.Print("nrofenvelopes = " & CStr(nrOfEnvelopes))
            Debug.Print("cbComponent.SelectedIndex = " & cbComponent.SelectedIndex)
            Debug.Print(CStr(SharedVariables.SelectedNodeInfoList))

        End If
        ' The As grid and the reinforcement must be refreshed for the newly chosen result set.
        readAsForMask()
        'berechne Bewehrung
        RecalculateReinfValues()
    End Sub

    ''' <summary>
    ''' Shared by the four layer checkboxes. It follows the same refresh order as the layer
    ''' radio-button handler.
    ''' </summary>
    Private Sub cbyt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbyt.CheckedChanged, cbyb.CheckedChanged, cbxt.CheckedChanged, cbxb.CheckedChanged

        ChangeReinfDefinition()

        If SelectedSlabs = True Then
            'hier auch rblTopBottom...checked tbOptionLayer anspassen und AS berechnen

            readAsForMask() 'Grid mit Bewehrungswerten fÜllen
            RecalculateReinfValues()
            'berechne Bewehrung
        End If

    End Sub

    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click
        GridReinfParams.Rows.Clear()
    End Sub

    Private Sub cbDimensions_CheckedChanged(sender As Object, e As EventArgs) Handles cbDimensions.CheckedChanged
        SharedVariables.DrawDimensions = cbDimensions.Checked
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim release As String = Assembly.GetExecutingAssembly().GetName().Version.ToString()

        AppInfo.ShowInfo(Me, My.Resources.Resources.ResourceManager.GetString("str_PluginTitle_" & SharedVariables.Resourcelang), release, My.Resources.Resources.ReleaseNotes, AxisVMVariables.AxApp.FullExePath, SharedVariables.DEMOVERSION)

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Only raises the shared flag. Any running loop has to poll BolAbbrechen to stop.
        SharedVariables.BolAbbrechen = True
    End Sub

    Private Sub cbBs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBs.CheckedChanged

        If cbBs.Checked = True Then
            ' When the option is switched on, a zero value is replaced by 1, so the enabled option
            ' never holds 0.
            If nudBs.Value = 0 Then nudBs.Value = 1
        End If

    End Sub

    ''' <summary>
    ''' Resets settings to their defaults, saves them, then reloads them into the controls and
    ''' rebuilds the component list.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        My.Settings.Reset()
        My.Settings.Save()
        LoadMySettingData()
        LoadComponent()

    End Sub

    Private Sub cbSprache_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSprache.SelectedIndexChanged
        ' Ignores an empty selection and selections made by code while ChangeFromCode is set, so
        ' programmatic changes don't trigger a language switch.
        If Not (cbSprache.SelectedItem = "") And Not (ChangeFromCode) Then
            ChangeLanguage(cbSprache.SelectedItem)
        End If
    End Sub


    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        Dim supportLink As String = AppsResourceManager.GetSupportLink()
        ' Opens the support link returned by the apps resource manager through the shell.
        Process.Start(supportLink)
    End Sub

#End Region

End Class

''' <summary>
''' Root type for XML serialization of a reinforcement list under the element name "BewList".
''' </summary>
<Serializable(), _
XmlRoot("BewList")> _
Public Class BewListXML

    ''' <summary>
    ''' Because XmlElement is applied to a list, each item is written as a repeated "Reinfs" element
    ''' directly under the root, with no wrapper element.
    ''' </summary>
    <XmlElement("Reinfs")> _
    Public Property Reinfs As List(Of ReinfItemXML)

End Class
