Imports System.IO
Imports System.Reflection
Imports AxisVM
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each job of part 006 from the stand-in host's plug-in menu, through loader 013, on tests/nodes.json:
' square domain "Flat" (nodes 1-4, z=0), square domain "Lifted corner" (nodes 5-8, node 8 at z=0.1), node 9 (3,4,5).
' The user (a timer ticking in the modal loops) drives the form, the message boxes and the selection dialog.
Public Class NodesTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each fact, so every test gets its own host with the model
    ''' freshly opened. Dispose tears it down again.
    ''' </summary>
    ReadOnly host As New MainForm(Program.Start())
    ''' <summary>
    ''' Each step pairs a finder with an action. The finder returns the form to act on, or Nothing
    ''' while that form is not open yet. Steps run strictly in queue order, and a step waits until
    ''' its own form appears.
    ''' </summary>
    ReadOnly steps As New Queue(Of Tuple(Of Func(Of Form), Action(Of Form)))
    ''' <summary>
    ''' Message box texts and bracketed selection prompts, in the order they were handled. The tests
    ''' compare this list as a whole.
    ''' </summary>
    ReadOnly shown As New List(Of String)
    ''' <summary>
    ''' failed keeps only the first exception. idle counts 50 ms ticks since a step last found its
    ''' form, so 200 ticks make the 10 s limit.
    ''' </summary>
    Dim failed As Exception, idle As Integer
    WithEvents user As New Timer With {.Interval = 50}

    Public Sub New()
        ' The model is read from nodes.json next to the test assembly, so each test starts from
        ' the same nodes and domains.
        host.Open(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "nodes.json"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        user.Stop()
        host.Dispose()
    End Sub

    Function Click() As Integer
        ' This is a one-shot backstop (period -1). If Run has not returned after 180000 ms, the
        ' process is ended, which covers hangs that the window sweep cannot close.
        Using hang As New Threading.Timer(Sub(o) Environment.FailFast("006 test hung"), Nothing, 180000, -1)
            user.Start()
            ' The item text must match exactly, including the four leading spaces, and Single
            ' throws if there is none or more than one. Run blocks in the plug-in's modal loops
            ' while the timer drives them.
            Click = host.Run(host.PluginsMenu.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "    Knoten"))
            user.Stop()
        End Using
        ' An exception from a step is reported first. Assert.Empty then catches steps the run
        ' ended without reaching.
        If failed IsNot Nothing Then Throw failed
        Assert.Empty(steps)
    End Function

    ' Mono's timer does not tick while its own Tick runs, so the step is posted: a message box it opens gets ticks.
    ' An exception there would be lost: it is kept and thrown after the run.
    ' After 10 s without a step every window is closed (the plug-in's with eurOK), so an unexpected turn fails the test.
    Private Sub user_Tick(sender As Object, e As EventArgs) Handles user.Tick
        idle += 1
        If idle > 200 Then
            For Each w In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot host).ToList()
                If w.GetType().Name = "MessageBoxForm" Then shown.Add(Text(w))
                ' The form's type is only known at run time, so the value 1 is converted to the
                ' field's own enum type by reflection before the form closes.
                If w.Name = "Nodes" Then w.GetType().GetField("UserResult").SetValue(w, [Enum].ToObject(w.GetType().GetField("UserResult").FieldType, 1))
                w.Close()
            Next
            ' If(failed, ...) keeps an earlier exception. The timeout is only recorded when
            ' nothing failed before it.
            failed = If(failed, New TimeoutException(steps.Count & " steps left; shown: " & String.Join(" | ", shown)))
        End If
        If steps.Count = 0 Then Exit Sub
        ' Peek rather than Dequeue leaves the step queued until its form is visible. A Nothing
        ' from the finder just means trying again on the next tick.
        Dim f As Form = steps.Peek().Item1.Invoke()
        If f Is Nothing Then Exit Sub
        idle = 0
        Dim act = steps.Dequeue().Item2
        f.BeginInvoke(Sub()
                          Try
                              act.Invoke(f)
                          Catch ex As Exception
                              failed = If(failed, ex)
                          End Try
                      End Sub)
    End Sub

    Shared Function Open(which As Func(Of Form, Boolean)) As Form
        ' Only visible forms match, so a form still listed but hidden is skipped. The first match
        ' in OpenForms order wins.
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso which(f))
    End Function

    Shared Function C(Of T As Control)(f As Form, name As String) As T
        ' Find searches nested controls too. A missing name makes (0) throw, which fails the step
        ' that asked.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Sub OnNodes(act As Action(Of Form))
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) f.Name = "Nodes"), act))
    End Sub

    Shared Function Text(box As Form) As String
        ' The private field is read by reflection because the message box type exposes no public
        ' text.
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    ' A message box (Mono's MessageBoxForm): its text is kept, the answer closes it.
    Sub Answer(result As DialogResult)
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) f.GetType().Name = "MessageBoxForm"),
            Sub(f)
                shown.Add(Text(f))
                ' Setting DialogResult on a modal form closes it and returns that value to the
                ' code that showed it.
                f.DialogResult = result
            End Sub))
    End Sub

    ' The host's modal selection: its prompt is kept, the elements at these list positions are ticked.
    Sub Pick(ParamArray items As Integer())
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) TypeOf f Is SelectionDialog),
            Sub(f)
                Dim d As SelectionDialog = CType(f, SelectionDialog)
                ' The brackets keep dialog prompts apart from message box texts in shown.
                shown.Add("[" & d.Text & "]")
                For Each i In items
                    d.List.SetItemChecked(i, True)
                Next
                d.Ok.PerformClick()
            End Sub))
    End Sub

    Shared Function Rows(f As Form) As String()
        ' Each row becomes its first and second cell joined by a space, for example "2 Lifted
        ' corner".
        Return C(Of DataGridView)(f, "dgvDomains").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value) & " " & CStr(r.Cells(1).Value)).ToArray()
    End Function

    Function Node(i As Integer) As Double()
        ' Node numbers count from 1 and the list from 0, so Node(9) reads index 8.
        Dim n = host.App.Model.Data.Nodes(i - 1)
        Return {n.X, n.Y, n.Z}
    End Function

    <Fact>
    Public Sub ListsTheDomainsThatAreNotPlaneOfAllOrOfTheSelected()
        ' These arrays are filled inside the steps and only read after Click returns.
        Dim all As String() = Nothing, ofSelection As String() = Nothing
        OnNodes(Sub(f)
                    C(Of TabControl)(f, "tcNodes").SelectedIndex = 0
                    ' "x" is no number, so the plug-in's complaint is answered by the following
                    ' Answer(OK).
                    C(Of TextBox)(f, "tbxTol").Text = "x"
                    C(Of Button)(f, "btnGo").PerformClick()
                End Sub)
        Answer(DialogResult.OK)
        OnNodes(Sub(f)
                    C(Of TextBox)(f, "tbxTol").Text = "0.001"
                    C(Of Button)(f, "btnGo").PerformClick()
                    ' With tolerance 0.001, node 8 at z=0.1 makes only "Lifted corner" non-planar,
                    ' while "Flat" lies entirely at z=0.
                    all = Rows(f)
                    C(Of Button)(f, "btnSelect").PerformClick()
                End Sub)
        Pick(0)
        OnNodes(Sub(f)
                    C(Of CheckBox)(f, "cbxSelection").Checked = True
                    C(Of Button)(f, "btnGo").PerformClick()
                    ofSelection = Rows(f)
                    f.Close()
                End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"Please enter a valid tolerance.", "[Select elements]"}, shown)
        Assert.Equal({"2 Lifted corner"}, all)
        ' The ticked domain, Domains(0), is flat, so a search restricted to the selection lists
        ' nothing.
        Assert.Empty(ofSelection)
        Assert.True(host.App.Model.Data.Domains(0).Selected)
    End Sub

    <Fact>
    Public Sub ChecksThatTheSelectedNodesLieInOnePlane()
        ' The three sets are Flat's four nodes (one plane), Lifted corner's four (not one plane)
        ' and only three nodes (too few).
        For Each sel In {({0, 1, 2, 3}), ({4, 5, 6, 7}), ({0, 1, 2})}
            OnNodes(Sub(f) C(Of Button)(f, "btnSelectNodes").PerformClick())
            Pick(sel)
            ' sel(0) = 4 marks the lifted set. No declines the move there, while OK only dismisses
            ' the other two messages.
            Answer(If(sel(0) = 4, DialogResult.No, DialogResult.OK))
        Next
        OnNodes(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"[Select at least 4 nodes]", "All selected nodes lie in one plane.",
                      "[Select at least 4 nodes]", "Not all selected nodes lie in one plane. Move them onto a plane through 3 nodes?",
                      "[Select at least 4 nodes]", "Please select at least 4 nodes."}, shown)
        ' Node 8 still at z=0.1 shows that answering No left the model unchanged.
        Assert.Equal({2.0, 1.0, 0.1}, Node(8))
    End Sub

    <Fact>
    Public Sub ProjectsTheSelectedNodesOntoThePlaneThroughThreePickedNodes()
        OnNodes(Sub(f) C(Of Button)(f, "btnSelectNodes").PerformClick())
        ' Node 9 at z=5 takes the set out of one plane, so Yes leads on to the dialog for the
        ' three plane nodes.
        Pick(0, 1, 3, 8)
        Answer(DialogResult.Yes)
        Pick(0, 1)
        ' Two ticked nodes produce the "exactly 3" message. Retry brings the plane dialog back.
        Answer(DialogResult.Retry)
        Pick(0, 1, 3)
        Answer(DialogResult.OK)
        OnNodes(Sub(f) C(Of Button)(f, "btnSelectNodes").PerformClick())
        Pick(4, 5, 6, 7)
        Answer(DialogResult.Yes)
        Pick(0, 4, 5)
        Answer(DialogResult.OK)
        OnNodes(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"[Select at least 4 nodes]", "Not all selected nodes lie in one plane. Move them onto a plane through 3 nodes?",
                      "[Select 3 nodes that define the plane]", "Please select exactly 3 nodes that define the plane.",
                      "[Select 3 nodes that define the plane]", "Done.", "[Select at least 4 nodes]",
                      "Not all selected nodes lie in one plane. Move them onto a plane through 3 nodes?",
                      "[Select 3 nodes that define the plane]", "The 3 nodes lie on one line and do not define a plane."}, shown)
        ' Node 9 keeps x and y and drops to z=0, the plane of the z=0 nodes picked.
        Assert.Equal({3.0, 4.0, 0.0}, Node(9))
        ' Nodes 4 and 8 stay put, because the second run's three nodes lie on one line and nothing
        ' moves.
        Assert.Equal({0.0, 1.0, 0.0}, Node(4))
        Assert.Equal({2.0, 1.0, 0.1}, Node(8))
    End Sub

    <Fact>
    Public Sub StartsInTheProgramsLanguageSwitchesLanguageAndShowsTheInfo()
        Dim texts As New List(Of String), info As String = Nothing
        ' The form opens in the program's language, which is set to German here before the run.
        host.App.Model.Data.ProgramLanguage = ELanguage.lngGerman
        OnNodes(Sub(f)
                    texts.Add(f.Text & "|" & C(Of Button)(f, "btnSelectNodes").Text)
                    ' Choosing "HU" reloads the texts, so both the title and the button change to
                    ' Hungarian.
                    C(Of ComboBox)(f, "cbSprache").SelectedItem = "HU"
                    texts.Add(f.Text & "|" & C(Of Button)(f, "btnSelectNodes").Text)
                    C(Of Button)(f, "btnInfo").PerformClick()
                End Sub)
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) f.Name = "AppInfoForm"),
            Sub(f)
                info = C(Of Label)(f, "lblAppName").Text
                ' Closing the background form ends the info view. If it is not open, Open returns
                ' Nothing and the step fails.
                Open(Function(b) b.Name = "frmBackground").Close()
            End Sub))
        OnNodes(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"Knoten|Knoten auswählen", "Csomópontok|Csomópontok kijelölése"}, texts)
        Assert.Equal("CyvoTro", info)
    End Sub
End Class
