' A form that checks whether model domains lie flat and can move selected nodes onto a plane. It
' records the next step in UserResult before closing, and Load reads that value back to continue
' the workflow. Setup binds the first model's node, line and domain collections and starts a
' background worker that copies them into lists, then sets the language and saves an undo step.
' btnGo runs CheckDomain on each domain and lists the ones that are not flat. AfterSelectNodes
' tests picked nodes for coplanarity and keeps them; on a later Load, SetToPlane projects those
' kept nodes onto the plane through three picked nodes.
Imports System.Threading
Imports AxisVM
Imports Welravik.Apps.Core
Imports Welravik.Apps.VALNEVO.Info

Partial Public Class Nodes
    Const STR_PRG_ID As String = "Node"
    ''' <summary>
    ''' Suffix appended to every resource key to pick the UI language, e.g. "btnGo_" &amp; "DE"; set
    ''' from cbSprache.
    ''' </summary>
    Public ResourceEnding As String = "DE"
    Public fAxApp As AxisVMApplication = Nothing
    ''' <summary>
    ''' Threshold for both cross-product magnitudes and determinants; btnGo and AfterSelectNodes
    ''' overwrite it from tbxTol before any check.
    ''' </summary>
    Dim dblTol As Double = 0.001
    ''' <summary>
    ''' Workflow state kept across closes: Load branches on it, and FormClosing releases the model
    ''' references only when it is eurOK.
    ''' </summary>
    Public UserResult As eUserResult
    Public AxisModel As AxisVMModel
    Dim AxisModels As AxisVMModels
    Dim AxisLines As AxisVMLines
    Dim AxisNodes As AxisVMNodes
    Dim AxisDomains As AxisVMDomains
    ''' <summary>
    ''' Filled by the background worker; position i holds domain i + 1, because the model
    ''' collections are read from index 1.
    ''' </summary>
    Dim AxisDomain As List(Of AxisVMDomain)
    ''' <summary>
    ''' Node coordinates copied by the worker; node n sits at position n - 1, which CheckDomain
    ''' relies on.
    ''' </summary>
    Dim lstRNodes As List(Of rNode)
    Dim lstLine As List(Of AxisVMLine)
    Dim bw As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Whole node selection kept by AfterSelectNodes when the user agrees to flatten; read by
    ''' SetToPlane on a later Load.
    ''' </summary>
    Dim ArrNodesToMove As Array = Nothing

    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Long)

    Public Delegate Sub AxisVMModelSelectionProcessingChangedHandler(ByVal Index As Integer, ByVal NewStatus As ELongBoolean)

    ''' <summary>
    ''' Records a domain-selection request and closes; the form does not act on it itself.
    ''' </summary>
    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        UserResult = eUserResult.eurSelectDomains
        Close()
    End Sub

    Public Sub Setup()

        ' The model collections are 1-based, so this is the first model.
        AxisModel = fAxApp.Models(1)
        AxisNodes = AxisModel.Nodes
        AxisLines = AxisModel.Lines
        AxisDomains = AxisModel.Domains

        'https://docs.microsoft.com/en-us/dotnet/framework/winforms/controls/how-to-run-windows-forms-long-operations-on-a-background-thread

        bw.WorkerSupportsCancellation = False
        bw.WorkerReportsProgress = False
        AddHandler bw.DoWork, AddressOf bw_DoWork
        AddHandler bw.ProgressChanged, AddressOf bw_ProgressChanged
        AddHandler bw.RunWorkerCompleted, AddressOf bw_RunWorkerCompleted

        ' The worker runs alongside the rest of Setup and the later button handlers; CheckDomain
        ' polls the list counts instead of waiting for the worker to finish.
        If bw.IsBusy <> True Then
            bw.RunWorkerAsync()
        End If

        ' languages
        Dim tmpLanguage As ELanguage = AxisModel.Settings.ProgramLanguage

        ' Setting SelectedItem raises SelectedIndexChanged when the index changes, which updates
        ' ResourceEnding and relabels the controls before SaveUndo reads a resource.
        If tmpLanguage = ELanguage.lngGerman Then
            cbSprache.SelectedItem = "DE"
        ElseIf tmpLanguage = ELanguage.lngFrench Then
            cbSprache.SelectedItem = "FR"
        ElseIf tmpLanguage = ELanguage.lngItalian Then
            cbSprache.SelectedItem = "IT"
        ElseIf tmpLanguage = ELanguage.lngHungarian Then
            cbSprache.SelectedItem = "HU"
        Else
            cbSprache.SelectedItem = "EN"
        End If
        ' The undo point is saved before any node is moved, so SetToPlane's SetNode edits can be
        ' undone as one step.
        AxisModel.SaveUndo(My.Resources.ResourceManager.GetString("tpNodes_" & ResourceEnding))

        ' check if plugin is at the latest version'
        Dim mcp As AxisVMCatalog = fAxApp.Catalog
        Dim nEnum As Array
        ' When the first returned entry is numeric, entries 1 and 2 are taken as a version number
        ' and a language and passed, with the first two characters of the program version, to
        ' ClosetoUpdate, which may close the form.
        Dim count As Long = mcp.GetMaterialNames(CType(-84542731, ENationalDesignCode), nEnum)
        Dim LatestVersion As Integer
        Dim Language As String
        Dim axvers As String
        If IsNumeric(nEnum(1)) Then
            LatestVersion = nEnum(1)
            Language = nEnum(2)
            axvers = fAxApp.Version.Substring(0, 2)

            If CyvoTroInfo.ClosetoUpdate(axvers, Language, LatestVersion, fAxApp.FullExePath, ResourceEnding) Then Me.Close()
        End If

        ' start selection check
        prbLoading.Visible = False
        ' Opens the second tab page (index 1).
        tcNodes.SelectedIndex = 1
        UserResult = eUserResult.eurNothing
    End Sub

    ''' <summary>
    ''' Each text comes from the control's key plus the suffix; with ResourceEnding "FR", btnGo
    ''' reads "btnGo_FR".
    ''' </summary>
    Private Sub ChangeLanguage()
        With My.Resources.ResourceManager
            btnSelectNodes.Text = .GetString("btnSelectNodes_" & ResourceEnding)
            lblStartSelection.Text = .GetString("lblStartSelection_" & ResourceEnding)
            lblTolerance.Text = .GetString("lblTol_" & ResourceEnding)
            tpSurface.Text = .GetString("tpSurface_" & ResourceEnding)
            tpNodes.Text = .GetString("tpNodes_" & ResourceEnding)
            btnGo.Text = .GetString("btnGo_" & ResourceEnding)
            btnSelect.Text = .GetString("btnSelect_" & ResourceEnding)
            cbxSelection.Text = .GetString("cbxSelection_" & ResourceEnding)
            Me.Text = .GetString("tpNodes_" & ResourceEnding)
        End With
    End Sub

    Private Sub Nodes_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dummy.Dummyfunction()
        UIHelper.ApplyTheme(Me)

        ' check if we was called after node selection of if it is a new plugin call
        If UserResult = eUserResult.eurAfterSelectNodes Then
            Debug.Print("in Userresult afterselect nodes")
            AfterSelectNodes()

            'Assuming three nodes are selected above we set these points
        ElseIf UserResult = eUserResult.eurAfterSelectPlane Then
            Dim arrRefNodes As Array
            Dim nrnodes As Integer = AxisNodes.GetSelectedItemIds(arrRefNodes)
            ' A plane needs exactly three nodes; Retry asks for a new plane selection and closes,
            ' Cancel ends with eurOK.
            If nrnodes <> 3 Then
                Debug.Print("nrnodes <> 3")
                Dim MsgRet As MsgBoxResult = MsgBox(My.Resources.ResourceManager.GetString("Error3Nodes_" & ResourceEnding), vbRetryCancel, "Retry")
                If MsgRet = MsgBoxResult.Retry Then
                    Debug.Print("Retry")
                    UserResult = eUserResult.eurSelectPlane
                    Me.Close()
                Else
                    Debug.Print("Cancel")
                    UserResult = eUserResult.eurOK
                End If
            Else
                Debug.Print("nrnodes = 3")
                SetToPlane(arrRefNodes)
                Debug.Print("Set to Plane was called")
                Debug.Print("userresult is OK")
            End If
        Else
            ' A fresh call with no pending step counts as finished.
            UserResult = eUserResult.eurOK
        End If

    End Sub
    'https://docs.microsoft.com/en-us/dotnet/framework/winforms/controls/how-to-run-windows-forms-long-operations-on-a-background-thread

    Private Sub bw_DoWork(ByVal sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)

        If bw.CancellationPending = True Then
            e.Cancel = True
        Else

            ' New lists on each run; CheckDomain indexes them directly, so each domain x is stored
            ' at position x - 1.
            AxisDomain = New List(Of AxisVMDomain)
            lstLine = New List(Of AxisVMLine)
            lstRNodes = New List(Of rNode)

            Dim nrs As Long = AxisDomains.Count
            For x As Long = 1 To nrs
                AxisDomain.Add(AxisDomains(x))
            Next x

            nrs = AxisLines.Count
            For x As Long = 1 To nrs
                lstLine.Add(AxisLines(x))
            Next x

            Dim tempnode As rNode
            Dim nrn As Long = AxisNodes.Count
            For n As Long = 1 To nrn
                ' GetNode fills tempnode by reference with node n's coordinates.
                AxisNodes.GetNode(n, tempnode)
                lstRNodes.Add(tempnode)
            Next n
        End If
    End Sub

    ''' <summary>
    ''' Only cancellation or an exception is reported; a normal finish shows nothing.
    ''' </summary>
    Private Sub bw_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        If e.Cancelled Then
            MsgBox("Canceled!")
        ElseIf e.Error IsNot Nothing Then
            MsgBox("Error: " & e.Error.Message)
        End If
    End Sub

    Private Sub bw_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs)
    End Sub

    Private Sub btnGo_Click(sender As Object, e As EventArgs) Handles btnGo.Click
        If Not IsNumeric(tbxTol.Text) Then
            MsgBox(My.Resources.ResourceManager.GetString("ErrorTol_" & ResourceEnding))
            Exit Sub
        End If

        ' The IsNumeric guard above lets VB convert the text to Double implicitly here.
        dblTol = tbxTol.Text
        prbLoading.Visible = True
        Dim DomainsToShow As New List(Of Long)
        ' Checked box tests only the domains selected in the model; otherwise every domain
        ' 1..Count.
        If cbxSelection.Checked = True Then
            Dim currentAxisSelectedDomains As Array = Array.CreateInstance(GetType(Long), 0)
            Dim nrdomselected As Integer = AxisDomains.GetSelectedItemIds(currentAxisSelectedDomains)
            Dim x As Integer = 1
            ' x counts from 1 for the progress bar: with 4 selected domains the values are 25, 50,
            ' 75, 100.
            For Each nd As Long In currentAxisSelectedDomains
                ' Lets the text box and progress bar repaint during the long loop.
                Application.DoEvents()
                txtInfo.AppendText("checking domain: " & x & "/" & currentAxisSelectedDomains.Length & vbCrLf)

                prbLoading.Value = (x / currentAxisSelectedDomains.Length) * 100
                x += +1

                ' False means the domain is not flat, so it is listed.
                If CheckDomain(nd) = False Then
                    DomainsToShow.Add(nd)
                End If
            Next nd
        Else
            For na As Long = 1 To AxisDomains.Count
                Application.DoEvents()
                txtInfo.AppendText("checking domain: " & na & "/" & AxisDomains.Count & vbCrLf)
                prbLoading.Value = (na / AxisDomains.Count) * 100
                If CheckDomain(na) = False Then
                    DomainsToShow.Add(na)
                End If
            Next na
        End If

        txtInfo.AppendText("Start filling list" & vbCrLf)
        txtInfo.AppendText("Axisdomain.count " & AxisDomain.Count & vbCrLf)

        Dim Table As New List(Of Table)
        For Each i As Long In DomainsToShow
            txtInfo.AppendText("item: " & i & vbCrLf)
            ' Domain id i is read from AxisDomain(i - 1), matching how the worker filled the list.
            Table.Add(New Table(i.ToString, AxisDomain(i - 1).Name))
        Next i
        ' Clearing the DataSource first forces the grid to rebind the new list and regenerate its
        ' two columns, which are then relabelled.
        dgvDomains.DataSource = Nothing
        dgvDomains.DataSource = Table
        dgvDomains.Columns(0).HeaderText = My.Resources.ResourceManager.GetString("Item_" & ResourceEnding)
        dgvDomains.Columns(1).HeaderText = My.Resources.ResourceManager.GetString("Domain_" & ResourceEnding)

        prbLoading.Visible = False
    End Sub
    ''' <summary>
    ''' Returns True when every contour node of the domain lies within tolerance of one plane, or
    ''' when waiting for the worker times out; False as soon as one node lies off the plane.
    ''' </summary>
    Private Function CheckDomain(ByVal index As Long) As Boolean
        Dim thisTime As Integer = 0
        Dim isOnSurfaceCheck As Boolean = True
        Dim nrRNode As Integer = 50
        Dim StartNRNode As Integer = 1
        Dim intDoubleArrNodes As Array = Array.CreateInstance(GetType(Long), {nrRNode}, {StartNRNode})
        ' Waits in 2 ms sleeps, at most 10000 tries, until the worker has copied this domain; on
        ' timeout it returns True, so the domain is not listed.
        While AxisDomain.Count < index
            System.Threading.Thread.Sleep(2)
            thisTime += 1
            If thisTime > 10000 Then
                MsgBox("Error while loading data")
                Return isOnSurfaceCheck
            End If
        End While
        ' ContourLines yields 1-based line numbers into AxisLines.
        intDoubleArrNodes = AxisDomain(index - 1).ContourLines
        Dim RNodes As New List(Of rNode)

        For Each linenr As Long In intDoubleArrNodes
            thisTime = 0
            While lstLine.Count < linenr
                System.Threading.Thread.Sleep(2)
                thisTime += 1
                If thisTime > 10000 Then
                    MsgBox("Error while loading data")
                    Return isOnSurfaceCheck
                End If
            End While
            thisTime = 0
            ' Waits until both end nodes of this line have been copied, since node n is read from
            ' position n - 1.
            While lstRNodes.Count < AxisLines(linenr).StartNode Or lstRNodes.Count < AxisLines(linenr).EndNode
                System.Threading.Thread.Sleep(2)
                thisTime += 1
                If thisTime > 10000 Then
                    MsgBox("Error while loading data")
                    Return isOnSurfaceCheck
                End If
            End While
            Dim n1 As rNode = lstRNodes(AxisLines(linenr).StartNode - 1)
            Dim n2 As rNode = lstRNodes(AxisLines(linenr).EndNode - 1)
            ' Both ends of every line are added, so shared corners appear twice; a repeated point
            ' gives a zero determinant and does not fail the test.
            RNodes.Add(n1)
            RNodes.Add(n2)
        Next linenr
        ' p1 and p2 come from the first contour line; RNodes needs at least two entries here.
        Dim p1 As rNode = RNodes.Item(0)
        Dim p2 As rNode = RNodes.Item(1)
        Dim Vp12 As rNode
        Vp12.x = p1.x - p2.x
        Vp12.y = p1.y - p2.y
        Vp12.z = p1.z - p2.z

        Dim Vpx As rNode
        Dim CP As Double
        Dim Temp4Normal As rNode

        ' Looks for the first point not collinear with p1 and p2: |Vp12 × Vpx| is twice the
        ' triangle area. With p1 (0,0,0), p2 (1,0,0) and point (0,1,0), the cross product is
        ' (0,0,1), magnitude 1 > 0.001.
        For i As Integer = 2 To RNodes.Count - 1
            Vpx.x = p1.x - RNodes.Item(i).x
            Vpx.y = p1.y - RNodes.Item(i).y
            Vpx.z = p1.z - RNodes.Item(i).z
            CP = CrossProductAbs(Vp12, Vpx)
            If CP > dblTol Then
                ' The found point becomes the third reference point of the plane.
                Temp4Normal = RNodes.Item(i)
                RNodes.Item(i) = RNodes.Item(2)
                Exit For
            End If
        Next i
        Dim Check4 As Double
        ' Each remaining point is tested by the triple product of edge vectors from p1. With p2
        ' (1,0,0), third point (0,1,0) and test point (0,0,0.5), the determinant is 0.5, above
        ' 0.001, so the domain is not flat.
        For i As Integer = 3 To RNodes.Count - 1
            Check4 = Check4Point(RNodes.Item(i), p1, p2, Temp4Normal)
            ' The sign depends on orientation, so only the magnitude is compared.
            If Math.Abs(Check4) > dblTol Then
                txtInfo.AppendText("Determinant: " & Check4 & ", for " & i & vbCrLf)
                isOnSurfaceCheck = False
                Exit For
            End If
        Next i
        Return isOnSurfaceCheck
    End Function

    ''' <summary>
    ''' Magnitude of (n2 - n1) × (n3 - n1); near zero when the three points are collinear or
    ''' coincide.
    ''' </summary>
    Private Function CrossProductAbs(ByVal n1 As rNode, ByVal n2 As rNode, ByVal n3 As rNode) As Double

        Dim Vector1, Vector2 As rNode
        Vector1.X = n2.X - n1.X
        Vector1.Y = n2.Y - n1.Y
        Vector1.Z = n2.Z - n1.Z
        Vector2.X = n3.X - n1.X
        Vector2.Y = n3.Y - n1.Y
        Vector2.Z = n3.Z - n1.Z
        Return CrossProductAbs(Vector1, Vector2)

    End Function
    ''' <summary>
    ''' Length of v1 × v2, i.e. the area of the parallelogram they span.
    ''' </summary>
    Private Function CrossProductAbs(ByVal v1 As rNode, ByVal v2 As rNode) As Double

        Dim p As rNode = Nothing
        p.x = v1.y * v2.z - v1.z * v2.y
        p.y = v1.z * v2.x - v1.x * v2.z
        p.z = v1.x * v2.y - v1.y * v2.x
        Return Math.Sqrt(p.x * p.x + p.y * p.y + p.z * p.z)

    End Function
    ''' <summary>
    ''' Unnormalised normal of the plane through three points, oriented by the right-hand rule from
    ''' n1→n2 to n1→n3.
    ''' </summary>
    Private Function CrossProduct(ByVal n1 As rNode, ByVal n2 As rNode, ByVal n3 As rNode) As rNode

        Dim Vector1, Vector2 As rNode
        Vector1.X = n2.X - n1.X
        Vector1.Y = n2.Y - n1.Y
        Vector1.Z = n2.Z - n1.Z
        Vector2.X = n3.X - n1.X
        Vector2.Y = n3.Y - n1.Y
        Vector2.Z = n3.Z - n1.Z
        Return CrossProduct(Vector1, Vector2)

    End Function

    Private Function CrossProduct(ByVal v1 As rNode, ByVal v2 As rNode) As rNode

        Dim p As rNode
        p.x = v1.y * v2.z - v1.z * v2.y
        p.y = v1.z * v2.x - v1.x * v2.z
        p.z = v1.x * v2.y - v1.y * v2.x
        CrossProduct = p

    End Function

    ''' <summary>
    ''' Determinant of the vectors from n2 to n1, n3 and n4; it is six times the tetrahedron volume
    ''' and near zero when the four points are coplanar.
    ''' </summary>
    Private Function Check4Point(ByVal n1 As rNode, ByVal n2 As rNode, ByVal n3 As rNode, ByVal n4 As rNode) As Double
        Dim Vector1, Vector2, Vector3 As rNode

        Vector1.X = n1.X - n2.X
        Vector1.Y = n1.Y - n2.Y
        Vector1.Z = n1.Z - n2.Z
        Vector2.X = n3.X - n2.X
        Vector2.Y = n3.Y - n2.Y
        Vector2.Z = n3.Z - n2.Z

        Vector3.X = n4.X - n2.X
        Vector3.Y = n4.Y - n2.Y
        Vector3.Z = n4.Z - n2.Z

        ' Rule of Sarrus on the 3×3 matrix with rows Vector1, Vector2, Vector3.
        Check4Point = Vector1.X * Vector2.Y * Vector3.Z + _
Vector2.X * Vector3.Y * Vector1.Z + _
Vector3.X * Vector1.Y * Vector2.Z - _
Vector1.Z * Vector2.Y * Vector3.X - _
Vector2.Z * Vector3.Y * Vector1.X - _
Vector3.Z * Vector1.Y * Vector2.X

    End Function

    Public Sub AfterSelectNodes()
        Dim out As Boolean = False
        ' Set first so that any early exit below still counts as finished.
        UserResult = eUserResult.eurOK
        If Not IsNumeric(tbxTol.Text) Or tbxTol.Text = "" Then
            MsgBox(My.Resources.ResourceManager.GetString("ErrorTol_" & ResourceEnding))
            Exit Sub
        End If
        dblTol = tbxTol.Text
        Dim arrRefNodes As Array = Array.CreateInstance(GetType(Long), 0)
        Dim nrNodes As Integer = AxisNodes.GetSelectedItemIds(arrRefNodes)
        ' Three nodes define the plane and at least one more is needed to test.
        If nrNodes < 4 Then
            MsgBox(My.Resources.ResourceManager.GetString("ErrorMinimumNodes_" & ResourceEnding))
            Exit Sub
        End If
        Dim lstNodes As New List(Of Long)
        For Each nd As Long In arrRefNodes
            lstNodes.Add(nd)
        Next nd
        Dim n1, n2, n3, n4, temp As rNode
        ' The last two selected nodes become n1 and n2 and are removed, so they are not retested.
        AxisNodes.GetNode(lstNodes.Item(lstNodes.Count - 1), n1)
        AxisNodes.GetNode(lstNodes.Item(lstNodes.Count - 2), n2)
        lstNodes.RemoveAt(lstNodes.Count - 1)
        lstNodes.RemoveAt(lstNodes.Count - 1)
        ' Walks backwards to the first node not collinear with n1 and n2 and removes it as n3; if
        ' none qualifies, n3 keeps the last node read and the check below stops.
        For i As Long = lstNodes.Count - 1 To 0 Step -1
            AxisNodes.GetNode(lstNodes.Item(i), n3)
            temp.x = CrossProductAbs(n1, n2, n3)
            If temp.x > dblTol Then
                lstNodes.RemoveAt(CInt(i))
                Exit For
            End If
        Next i
        ' Every node lies on the line through n1 and n2, so the selection is reported with the
        ' all-in-plane message.
        If CrossProductAbs(n1, n2, n3) < dblTol Then
            MsgBox(My.Resources.ResourceManager.GetString("AllInPlane_" & ResourceEnding))
            Exit Sub
        End If

        Dim Check4 As Double, msgret As MsgBoxResult
        ' The first node off the plane triggers the prompt; Yes keeps the selection and asks for a
        ' plane, No stops testing.
        For i As Long = 0 To lstNodes.Count - 1
            AxisNodes.GetNode(lstNodes.Item(i), n4)
            Check4 = Check4Point(n4, n1, n2, n3)
            If Math.Abs(Check4) > dblTol Then
                out = True
                msgret = MsgBox(My.Resources.ResourceManager.GetString("OutOfPlane_" & ResourceEnding), vbYesNo, "!")
                If msgret = MsgBoxResult.Yes Then
                    ' Keeps the full selection, n1, n2 and n3 included, so SetToPlane moves all of
                    ' them.
                    ArrNodesToMove = arrRefNodes
                    Debug.Print("answered yes to set plane")
                    UserResult = eUserResult.eurSelectPlane
                    Me.Close()
                    Exit Sub
                End If
                Exit For
            End If
        Next i

        ' Shown only when no node exceeded the tolerance.
        If Not out Then MsgBox(My.Resources.ResourceManager.GetString("AllInPlane_" & ResourceEnding))

    End Sub

    Private Sub btnSelectNodes_Click(sender As Object, e As EventArgs) Handles btnSelectNodes.Click
        UserResult = eUserResult.eurSelectNodes
        Me.Close()
    End Sub

    ''' <summary>
    ''' Projects each kept node orthogonally onto the plane through the three picked reference
    ''' nodes.
    ''' </summary>
    Private Sub SetToPlane(arrRefNodes As Array)

        UserResult = eUserResult.eurOK
        prbLoading.Value = 0
        prbLoading.Visible = True

        Dim n1, n2, n3 As rNode
        AxisNodes.GetNode(CInt(arrRefNodes(1)), n1)
        AxisNodes.GetNode(CInt(arrRefNodes(2)), n2)
        AxisNodes.GetNode(CInt(arrRefNodes(3)), n3)
        ' Collinear reference nodes define no plane; stop with eurOK and nothing moved.
        If Math.Abs(CrossProductAbs(n1, n2, n3)) < dblTol Then
            MsgBox(My.Resources.ResourceManager.GetString("ErrorInLines_" & ResourceEnding))
            Exit Sub
        End If
        Dim u, nt, tempn As rNode
        ' Dividing by the magnitude gives the unit normal; for (0,0,0), (1,0,0), (0,1,0) it is
        ' (0,0,1).
        u = CrossProduct(n1, n2, n3)
        u.x = u.x / CrossProductAbs(n1, n2, n3)
        u.y = u.y / CrossProductAbs(n1, n2, n3)
        u.z = u.z / CrossProductAbs(n1, n2, n3)
        Dim i As Integer = 1
        ' ArrNodesToMove was stored by AfterSelectNodes before the form closed. This only works
        ' when the same form instance is shown again.
        For Each nd As Long In ArrNodesToMove
            ' The percentage is capped at Maximum: with UBound 4, i = 5 yields 125.
            If CInt(i / UBound(ArrNodesToMove) * 100) > prbLoading.Maximum Then
                prbLoading.Value = prbLoading.Maximum
            Else
                prbLoading.Value = CInt(i / UBound(ArrNodesToMove) * 100)
            End If
            AxisNodes.GetNode(CInt(nd), nt)
            tempn = New rNode
            tempn.x = nt.x - n1.x
            tempn.y = nt.y - n1.y
            tempn.z = nt.z - n1.z
            ' dp is the signed distance from the plane; with u (0,0,1), n1 at the origin and node
            ' (2,3,0.4), dp = 0.4 and the node moves to (2,3,0).
            Dim dp As Double = tempn.x * u.x + tempn.y * u.y + tempn.z * u.z
            nt.x = nt.x - dp * u.x
            nt.y = nt.y - dp * u.y
            nt.z = nt.z - dp * u.z
            ' Writes the moved coordinates back into the model; the undo step saved in Setup
            ' covers these edits.
            AxisNodes.SetNode(CInt(nd), nt)
            i += 1
        Next nd
        ' One refresh after all nodes are moved rather than after each one.
        AxisModel.Refresh()
        prbLoading.Value = prbLoading.Maximum
        MsgBox(My.Resources.ResourceManager.GetString("Done_" & ResourceEnding))
        prbLoading.Visible = False
    End Sub
    ''' <summary>
    ''' References are released only when the workflow is finished; other results keep them so the
    ''' next Load can still read nodes through AxisNodes.
    ''' </summary>
    Private Sub Nodes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If UserResult = eUserResult.eurOK Then
            AxisLines = Nothing
            AxisNodes = Nothing
            AxisDomains = Nothing
            AxisModel = Nothing
            AxisModels = Nothing
            fAxApp = Nothing
        End If

    End Sub

    Private Sub ButtonInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        CyvoTroInfo.ShowInfo(fAxApp.FullExePath, Me)
    End Sub

    ''' <summary>
    ''' The item text becomes the suffix directly, e.g. "IT", then all labels are reloaded.
    ''' </summary>
    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged
        ResourceEnding = cbSprache.SelectedItem
        ChangeLanguage()
    End Sub

    ''' <summary>
    ''' Opens the support link with the system's default handler.
    ''' </summary>
    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        System.Diagnostics.Process.Start(AppsResourceManager.GetSupportLink())
    End Sub

End Class
