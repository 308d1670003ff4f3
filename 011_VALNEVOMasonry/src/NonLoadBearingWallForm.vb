' Turns selected wall domains of an AxisVM model into line loads along their bottom edges, and can
' also remove their self-weight loads or the walls themselves. PluginStartUP binds the form to the
' first model, picks the UI language and fills the load-case list. The selection button closes the
' form with UserResult set to urOnSelect. When the form loads with UserResult at urAfterSelect,
' the Load handler runs selectInputElements on the current selection and then sets urCloseApp. The
' conversion saves an undo point first, and any error ends in DoInErrorHandler, which releases the
' AxisVM application reference.
Imports AxisVM

Public Class NonLoadBearingWallForm

    Dim ClosedbyCode As Boolean = False
    ''' <summary>
    ''' Holds the form's state: urStarted after PluginStartUP, urOnSelect after the selection
    ''' button, urAfterSelect checked by Form1_Load, and urCloseApp after every load.
    ''' </summary>
    Public UserResult As EUserResult

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Needs fAxApp already set. It fills cbComponent, which selectInputElements later reads to
    ''' choose the load case.
    ''' </summary>
    Public Sub PluginStartUP()
        fAxApp.Visible = ELongBoolean.lbTrue
        fAxApp.BringToFront()

        AxisModel = fAxApp.Models(1)
        ConnectAxisVMVariables()

        ' Only German and French get their own suffix; every other language falls back to EN. The
        ' suffix is appended to every resource key, so "strTitle_" becomes "strTitle_DE".
        If AppSprache = ELanguage.lngGerman Then
            ResourceEnding = "DE"
        ElseIf AppSprache = ELanguage.lngFrench Then
            ResourceEnding = "FR"
        Else
            ResourceEnding = "EN"
        End If
        ' Setting the item raises cbSprache_SelectedIndexChanged, which stores the same suffix and
        ' reloads all texts.
        cbSprache.SelectedItem = ResourceEnding

        'Lizenzen prüfen
        Dim RevitMajorVersion As Integer = CInt(fAxApp.Version.Substring(0, 2))
        ' The major version is parsed from the first two characters of the AxisVM version string,
        ' so a version starting with "16" gives 16. A True result closes the form.
        If Welravik.Apps.VALNEVO.Info.CyvoTroInfo.ClosetoUpdate(RevitMajorVersion, Lizenznehmer, Dongle, fAxApp.FullExePath, ResourceEnding) Then
            Me.Close()
        End If

        'Füllen der Comboboxen
        LoadComponent()

        UserResult = EUserResult.urStarted

    End Sub


    Private Sub BtnSelectionWalls_Click(sender As Object, e As EventArgs) Handles BtnSelectionWalls.Click

        On Error GoTo error_handler
        error_information = "Error in selecting walls (Sub BtnSelectionWalls_Click). "

        ' The conversion runs only when the form is loaded again with urAfterSelect; here the form
        ' just closes and leaves urOnSelect for the code that reads UserResult.
        UserResult = EUserResult.urOnSelect
        Me.Close()

        Exit Sub

error_handler:  'Error

        ' When abbrechen is set, the message is suppressed but AxisVM is still shown and the form
        ' still closes.
        If Not abbrechen Then
            MsgBox("Error: " & Err.Number & vbNewLine &
                "Description: " & Err.Description & vbNewLine &
                "Error Line: " & Err.Erl & vbNewLine &
                Err.Source & vbNewLine & vbNewLine &
                System.Reflection.MethodBase.GetCurrentMethod().Name & vbNewLine &
                error_information)
        End If
        fAxApp.Visible = True
        ClosedbyCode = False
        Me.Close()

    End Sub

    Sub selectInputElements()

        On Error GoTo error_handler
        error_information = "Error in function : selectInputElements()"

        Dim SelectedInput As Array
        ' SelectedInput is filled with the indices of the selected domains.
        Dim iSelInput As Integer = AxisDomains.GetSelectedItemIds(SelectedInput)

        Dim z As RPoint3d
        Dim UIDListOfInput As New List(Of Integer)
        ' UIDs are recorded before anything changes, because deleting walls at the end shifts
        ' domain indices, while a UID can still be mapped back with get_IndexOfUID.
        For i = LBound(SelectedInput) To UBound(SelectedInput)
            UIDListOfInput.Add(AxisDomains.get_UID(SelectedInput(i)))
        Next

        'Recht machen
        Dim ContourLines As Array
        ContourLines = Array.CreateInstance(GetType(Long), 0)
        Dim nStartPoint As New RNode
        Dim nEndPoint As New RNode

        ' Load cases are added to cbComponent in order 1 to Count, so combo index 0 is load case
        ' 1.
        Dim LoadCaseiD As Integer = cbComponent.SelectedIndex + 1

        Dim Dindex As Integer
        ' The undo point is saved before any load or domain changes, so btnGoBack_Click can
        ' restore the model as it was before the conversion.
        AxisModel.SaveUndo(My.Resources.ResourceManager.GetString("strTitle_" & ResourceEnding))
        For iDomain = 1 To UBound(SelectedInput)
            Dindex = SelectedInput(iDomain)

            If rbEigengewichtLoeschen.Checked Then
                Dim i As Integer = 1
                ' Count is read again on each pass because deletions shrink the list. Decrementing
                ' i after a delete makes the next check look at the load that moved into slot i.
                Do While i <= AxisLoads.Count
                    Select Case AxisLoads.get_LoadType(i)
                        Case ELoadType.ltDomainSelfWeight, ELoadType.ltSurfaceSelfWeight
                            If AxisLoads.get_ElementId(i) = Dindex Then
                                AxisLoads.Delete(i)
                                i -= 1
                            End If

                    End Select
                    i += 1
                Loop
            End If


            Dim CurrentDomain As AxisVMDomain
            CurrentDomain = AxisDomains.Item(Dindex)
            'Kettenlinien ermitteln
            Dim weight As Double = CurrentDomain.Weight
            ' These sentinels let the first horizontal edge set both zMax and zMin.
            Dim zMax As Double = -1.0E+50
            Dim zMin As Double = 1.0E+50

            Dim ListofHorizontalContourLines As New List(Of Long)
            ContourLines = CurrentDomain.ContourLines

            For Each contourLine As Long In ContourLines
                AxisNodes.GetNode(AxisLines.Item(contourLine).StartNode, nStartPoint)
                AxisNodes.GetNode(AxisLines.Item(contourLine).EndNode, nEndPoint)
                ' An edge counts as horizontal when its end heights differ by less than 0.0001,
                ' and its start height then feeds zMin and zMax.
                If Math.Abs(nStartPoint.z - nEndPoint.z) < 0.0001 Then
                    ListofHorizontalContourLines.Add(contourLine)

                    If zMax < nStartPoint.z Then zMax = nStartPoint.z
                    If zMin > nStartPoint.z Then zMin = nStartPoint.z
                End If
            Next

            Dim ListofBottomContourLines As New List(Of Long)
            For Each contourLine As Long In ListofHorizontalContourLines
                AxisNodes.GetNode(AxisLines.Item(contourLine).StartNode, nStartPoint)
                ' Only the horizontal edges at the lowest height are kept. A wall with both a top
                ' and a bottom horizontal edge is loaded only along the bottom one.
                If Math.Abs(nStartPoint.z - zMin) < 0.0001 Then
                    ListofBottomContourLines.Add(contourLine)
                End If
            Next

            'Gesamtlinie ermitteln
            Dim L As Double = 0
            ' L is the total length of the bottom edges, over which the whole wall weight is
            ' spread.
            For Each contourLine As Long In ListofBottomContourLines
                L += AxisLines.Item(contourLine).Length
            Next
            Dim hw As Double = 10
            Dim iGravity As Double
            Dim wAreaDist As Double
            'n. geom. Funktion
            AxisSettings.GetGravity(z, iGravity)
            ' For example, weight 2000, gravity 9.81 and L 4 give 2000 * 9.81 / 4 / 1000 = 4.905.
            ' The same value goes on every bottom edge, so value times the summed lengths equals
            ' weight times gravity divided by 1000.
            wAreaDist = weight * iGravity / L / 1000

            For Each contourLine As Long In ListofBottomContourLines

                Dim AxisLineLoad As RLoadDomainPolyLine
                AxisLineLoad.LoadCaseId = LoadCaseiD
                AxisLineLoad.px1 = 0
                AxisLineLoad.px2 = 0
                AxisLineLoad.py1 = 0
                AxisLineLoad.py2 = 0
                ' The value is negated so the load points along negative global Z, and equal
                ' values at both ends make the load uniform along the edge.
                AxisLineLoad.pz1 = wAreaDist * -1
                AxisLineLoad.pz2 = wAreaDist * -1
                AxisLineLoad.pm1 = 0
                AxisLineLoad.pm2 = 0
                AxisLineLoad.DistributionType = eDistributionType.dtGlobal
                AxisLineLoad.Nx = 0
                AxisLineLoad.Ny = 0
                AxisLineLoad.Nz = 1

                'Hinzufügen der Linienlast zum Model
                Dim nStartLoadPoint As New RNode
                Dim nEndLoadPoint As New RNode
                ' The node coordinates are copied into RPoint3d values because RLine3d takes
                ' points, not nodes.
                AxisNodes.GetNode(AxisLines.Item(contourLine).StartNode, nStartLoadPoint)
                Dim pStartLoadPoint As RPoint3d
                pStartLoadPoint.x = nStartLoadPoint.x
                pStartLoadPoint.y = nStartLoadPoint.y
                pStartLoadPoint.z = nStartLoadPoint.z
                AxisNodes.GetNode(AxisLines.Item(contourLine).EndNode, nEndLoadPoint)
                Dim pEndLoadPoint As RPoint3d
                pEndLoadPoint.x = nEndLoadPoint.x
                pEndLoadPoint.y = nEndLoadPoint.y
                pEndLoadPoint.z = nEndLoadPoint.z

                Dim loadLine As RLine3d
                loadLine.LineType = ELine3dType.ltStraightLine3d
                loadLine.P1 = pStartLoadPoint
                loadLine.P2 = pEndLoadPoint

                ' Each bottom edge gets its own one-line collection, so every edge becomes a
                ' separate domain polyline load in the chosen load case.
                Dim pLines As New AxisVMLines3d
                Dim linelineindex As Integer = pLines.Add(loadLine)
                Dim ResCode As Integer = AxisLoads.AddDomainPolyLine(pLines, AxisLineLoad)

            Next
        Next

        ' Walls are looked up by their saved UIDs, and each wall's mesh is deleted before the
        ' domain itself.
        If rbWandLoeschen.Checked Then
            'Gewählte Wand löschen
            For i = 0 To UIDListOfInput.Count - 1 Step 1
                Dim DeleteindexOfDomain As Integer = AxisDomains.get_IndexOfUID(UIDListOfInput(i))

                AxisDomain = AxisDomains.Item(DeleteindexOfDomain)
                AxisDomain.DeleteMesh()

                AxisDomains.Delete(DeleteindexOfDomain)
                AxisDomain = Nothing
            Next
        Else
        End If
        Exit Sub

error_handler:  'Error
        If Not abbrechen Then
            MsgBox("Error: " & Err.Number & vbNewLine &
                "Description: " & Err.Description & vbNewLine &
                "Error Line: " & Err.Erl & vbNewLine &
                Err.Source & vbNewLine & vbNewLine &
                System.Reflection.MethodBase.GetCurrentMethod().Name & vbNewLine &
                error_information)
        End If
        ' After any error the AxisVM reference is released, so the rest of this run no longer
        ' drives the application.
        DoInErrorHandler()

    End Sub


    ''' <summary>
    ''' Leaves AxisVM visible and stops it from closing or asking to close once the plugin drops its
    ''' last reference, then clears fAxApp.
    ''' </summary>
    Public Sub DoInErrorHandler()

        fAxApp.Visible = ELongBoolean.lbTrue
        fAxApp.CloseOnLastReleased = ELongBoolean.lbFalse
        fAxApp.AskCloseOnLastReleased = ELongBoolean.lbFalse
        fAxApp = Nothing
    End Sub

    Public Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LoadTexts()

        'Form Kontrolle bezüglich DarkMode Aktivierung
        Welravik.Apps.Core.Dummy.Dummyfunction()

        Welravik.Apps.Core.UIHelper.ApplyTheme(Me)

        ' Conversion runs here, on load, only when the form was reopened after a selection.
        If UserResult = EUserResult.urAfterSelect Then
            selectInputElements()
        End If
        ' This is set whether or not the conversion ran or failed.
        UserResult = EUserResult.urCloseApp

    End Sub

    ''' <summary>
    ''' Each caption is read with the current ResourceEnding suffix, so changing the language only
    ''' requires calling this again.
    ''' </summary>
    Public Sub LoadTexts()

        Me.Text = My.Resources.ResourceManager.GetString("strTitle_" & ResourceEnding)
        lblFall.Text = My.Resources.ResourceManager.GetString("strLastfall_" & ResourceEnding)
        gbEinstellungen.Text = My.Resources.ResourceManager.GetString("strEinstellungen_" & ResourceEnding)
        gbWeitere.Text = My.Resources.ResourceManager.GetString("strWeitere_" & ResourceEnding)
        rbEigengewichtLoeschen.Text = My.Resources.ResourceManager.GetString("strRB2_" & ResourceEnding)
        rbNurLast.Text = My.Resources.ResourceManager.GetString("strRB3_" & ResourceEnding)
        rbWandLoeschen.Text = My.Resources.ResourceManager.GetString("strRB1_" & ResourceEnding)
        goBack.Text = My.Resources.ResourceManager.GetString("strRueckgaengig_" & ResourceEnding)
        delMesh.Text = My.Resources.ResourceManager.GetString("strNetz_" & ResourceEnding)
        Button_Close.Text = My.Resources.ResourceManager.GetString("strSchliessen_" & ResourceEnding)
        BtnSelectionWalls.Text = My.Resources.ResourceManager.GetString("strAuswahl_" & ResourceEnding)

    End Sub

    ''' <summary>
    ''' Load-case names are appended in the order 1 to Count, and the first entry is selected when
    ''' any exist. The list is not cleared before adding.
    ''' </summary>
    Public Sub LoadComponent()
        Dim w As Integer = AxisLoadCases.Count
        For i = 1 To w
            cbComponent.Items.Add(AxisLoadCases.get_Name(i))
        Next
        If cbComponent.Items.Count > 0 Then cbComponent.SelectedIndex = 0
    End Sub

    Private Sub cbDeleteWall_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles Button_Close.Click

        Me.Close()

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub cbComponent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbComponent.SelectedIndexChanged

    End Sub

    'Zurücksetzen
    Private Sub Button3_Click(sender As Object, e As EventArgs)
        LoadComponent()
    End Sub

    Private Sub lblFall_Click(sender As Object, e As EventArgs) Handles lblFall.Click

    End Sub

    Private Sub cbDelWeight_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnGoBack_Click(sender As Object, e As EventArgs) Handles goBack.Click
        ' Undo steps back to the last saved undo point, which after a conversion is the one set in
        ' selectInputElements.
        AxisModel.Undo()
    End Sub

    ''' <summary>
    ''' Removes the meshes of all domains in the model, not just the selected walls.
    ''' </summary>
    Private Sub delMesh_Click(sender As Object, e As EventArgs) Handles delMesh.Click
        'alle Netze löschen
        AxisDomains.DeleteAllMeshes()

    End Sub

    ''' <summary>
    ''' This is a second, empty handler on the same button's Click event.
    ''' </summary>
    Private Sub delMesh_Click_1(sender As Object, e As EventArgs) Handles delMesh.Click

    End Sub

    Private Sub rbEigengewichtLoeschen_CheckedChanged(sender As Object, e As EventArgs) Handles rbEigengewichtLoeschen.CheckedChanged

    End Sub

    Private Sub ButtonInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        Welravik.Apps.VALNEVO.Info.CyvoTroInfo.ShowInfo(fAxApp.FullExePath, Me)
    End Sub

    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged
        ' The selected item is one of the suffix strings, so it can be used directly as the
        ' resource key ending.
        ResourceEnding = cbSprache.SelectedItem
        LoadTexts()
    End Sub

    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        ' Opens the support link with the system's default handler.
        Process.Start(Welravik.Apps.Core.AppsResourceManager.GetSupportLink())
    End Sub

    Private Sub btns_MouseEnter(sender As Object, e As EventArgs)

    End Sub

    Private Sub btns_MouseLeave(sender As Object, e As EventArgs)

    End Sub

End Class
