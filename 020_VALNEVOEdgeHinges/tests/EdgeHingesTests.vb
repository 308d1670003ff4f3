Imports System.IO
Imports System.Reflection
Imports AxisVM
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each job of part 020 from the stand-in host's plug-in menu, through loader 013, on tests/walls.json:
' "Wall A" (domain 1, lines 1-4: bottom 1 at z=0, top 3 at z=3), "Slab" (domain 2, z=3) and "Wall B" (domain 3: bottom in
' two lines 5 and 6, top 8), with edge connections (line/domain) 2/1, 3/2, 5/3 and 8/3.
' The user (a timer ticking in the modal loops) drives the form, the message boxes and the selection dialog.
Public Class EdgeHingesTests
    Inherits PluginSteps

    Public Sub New()
        MyBase.New("    Kantengelenke")
        host.Open(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "walls.json"))
    End Sub

    ' An act on the Edge form once no run is going (a run's message box leaves the form usable while the run goes on).
    Sub OnEdge(act As Action(Of Form))
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) f.Name = "Edge" AndAlso C(Of Button)(f, "btnSet").Enabled), act))
    End Sub

    ' A message box (Mono's MessageBoxForm): its text is kept, the answer closes it.
    Sub Answer(result As DialogResult)
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) f.GetType().Name = "MessageBoxForm"),
            Sub(f)
                shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = result
            End Sub))
    End Sub

    ' A message box answered while the user acts on the Edge form; the act runs once the box has closed. Mono may run a posted
    ' call inside the box's modal loop, so it is posted once the box has enabled the form again.
    Sub AnswerWhile(result As DialogResult, act As Action(Of Form))
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) f.GetType().Name = "MessageBoxForm"),
            Sub(f)
                Dim edge As Form = Application.OpenForms.Cast(Of Form)().Single(Function(x) x.Name = "Edge")
                Dim go As EventHandler = Nothing
                go = Sub()
                         If Not edge.Enabled Then Exit Sub
                         RemoveHandler edge.EnabledChanged, go
                         edge.BeginInvoke(Sub() act(edge))
                     End Sub
                AddHandler edge.EnabledChanged, go
                f.DialogResult = result
            End Sub))
    End Sub

    ' The host's modal selection: its prompt is kept, the elements at these list positions are ticked.
    Sub Pick(ParamArray items As Integer())
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) TypeOf f Is SelectionDialog),
            Sub(f)
                Dim d As SelectionDialog = CType(f, SelectionDialog)
                shown.Add("[" & d.Text & "]")
                For Each i In items
                    d.List.SetItemChecked(i, True)
                Next
                d.Ok.PerformClick()
            End Sub))
    End Sub

    Shared Sub SetHinges(f As Form)
        C(Of Button)(f, "btnSet").PerformClick()
    End Sub

    ' The results table that tsTable opens, and its rows as "domain existing missing".
    Shared Function TableForm() As Form
        Return Application.OpenForms.Cast(Of Form)().Single(Function(x) x.Name = "Table")
    End Function

    Shared Function TableRows(t As Form) As String()
        Return C(Of DataGridView)(t, "dgvLinks").Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).
            Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))).ToArray()
    End Function

    ' The model's edge connections as "line/domain".
    Function Links() As String()
        Return host.App.Model.Data.EdgeConnections.Select(Function(e) e.Line & "/" & e.Domain).ToArray()
    End Function

    <Fact>
    Public Sub SetsSpringHingesOnTheTopAndBottomEdgesOfAllWalls()
        Dim first As String() = Nothing
        OnEdge(Sub(f)
                   SetHinges(f)
                   first = Links()
                   C(Of TextBox)(f, "tbxKzz").Text = "1E+3"
                   SetHinges(f)
                   f.Close()
               End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"3/2", "1/1", "3/1", "5/3", "6/3", "8/3"}, first)
        Assert.Equal({"3/2", "1/1", "3/1", "5/3", "6/3", "8/3"}, Links())
        Dim p = host.App.Model.Data.SpringParams
        Assert.Equal({"VALNEVO_Kx1E+8", "VALNEVO_Ky1E+8", "VALNEVO_Kz1E+8", "VALNEVO_Kxx0", "VALNEVO_Kyy0", "VALNEVO_Kzz0", "VALNEVO_Kzz1E+3"}, p.Select(Function(s) s.Name))
        Assert.Equal({100000000.0, 100000000.0, 100000000.0, 0, 0, 0, 1000}, p.Select(Function(s) s.K))
        Assert.All(p, Sub(s) Assert.Equal(s.K, s.KVib))
        Assert.Equal({ESpringParDOFType.spdoftTranslation, ESpringParDOFType.spdoftTranslation, ESpringParDOFType.spdoftTranslation,
                      ESpringParDOFType.spdoftRotation, ESpringParDOFType.spdoftRotation, ESpringParDOFType.spdoftRotation, ESpringParDOFType.spdoftRotation}, p.Select(Function(s) s.DOF).ToArray())
        Assert.Equal(ESpringParDampingType.spdtNoDamping, p(3).Damping)
        Assert.Equal({1, 2, 3, 4, 5, 7}, host.App.Model.Data.EdgeConnections(1).Springs)
        Assert.True(host.Visible)
    End Sub

    <Fact>
    Public Sub TheTableListsExistingAndMissingLinksPerWallOfTheLastRun()
        Dim heads As String() = Nothing, rows As String() = Nothing, title As String = Nothing
        OnEdge(Sub(f)
                   SetHinges(f)
                   C(Of Button)(f, "tsTable").PerformClick()
                   Dim t As Form = TableForm()
                   heads = C(Of DataGridView)(t, "dgvLinks").Columns.Cast(Of DataGridViewColumn)().Select(Function(x) x.Name).ToArray()
                   rows = TableRows(t)
                   title = t.Text
                   t.Close()
                   f.Close()
               End Sub)

        Assert.Equal(0, Click())
        Assert.Equal("Edge hinges", title)
        Assert.Equal({"Domain", "Existing links", "Missing links"}, heads)
        Assert.Equal({"1 0 2", "3 0 3"}, rows)
    End Sub

    <Fact>
    Public Sub SelectShowsTheFormAgainAfterTheWallsArePickedAndSetsOnlyThose()
        OnEdge(Sub(f)
                   C(Of RadioButton)(f, "rbSelected").Checked = True
                   C(Of Button)(f, "btnSelect").PerformClick()
               End Sub)
        Pick(2)
        OnEdge(Sub(f)
                   SetHinges(f)
                   f.Close()
               End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"[Select elements]"}, shown)
        Assert.Equal({"2/1", "3/2", "5/3", "6/3", "8/3"}, Links())
        Assert.Equal({False, False, True}, host.App.Model.Data.Domains.Select(Function(d) d.Selected))
    End Sub

    <Fact>
    Public Sub SpeaksTheModelsLanguageAndCancelCloses()
        host.App.Model.Data.ProgramLanguage = ELanguage.lngGerman
        Dim texts As String() = Nothing
        OnEdge(Sub(f)
                   texts = {f.Text, C(Of Button)(f, "btnSet").Text, C(Of CheckBox)(f, "cbxPreserve").Text, C(Of Label)(f, "lblTolerance").Text}
                   C(Of Button)(f, "btnCancel").PerformClick()
               End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"Kantengelenke", "Setzen", "Bestehende Kantengelenke beibehalten", "Toleranz [m]"}, texts)
        Assert.Empty(host.App.Model.Data.SpringParams)
    End Sub

    <Fact>
    Public Sub BottomOrTopAloneKeepsOnlyThoseEdges()
        Dim bottom As String() = Nothing
        OnEdge(Sub(f)
                   C(Of CheckBox)(f, "cbxTop").Checked = False
                   SetHinges(f)
                   bottom = Links()
                   C(Of CheckBox)(f, "cbxTop").Checked = True
                   C(Of CheckBox)(f, "cbxBottom").Checked = False
                   SetHinges(f)
                   f.Close()
               End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"3/2", "1/1", "5/3", "6/3"}, bottom)
        Assert.Equal({"3/2", "3/1", "8/3"}, Links())
    End Sub

    <Fact>
    Public Sub PreserveKeepsExistingLinksAndAddsTheMissingOnesAfterYes()
        Dim rows As String() = Nothing
        OnEdge(Sub(f)
                   C(Of CheckBox)(f, "cbxPreserve").Checked = True
                   SetHinges(f)
               End Sub)
        Answer(DialogResult.Yes)
        OnEdge(Sub(f)
                   C(Of Button)(f, "tsTable").PerformClick()
                   Dim t As Form = TableForm()
                   rows = TableRows(t)
                   t.Close()
                   f.Close()
               End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"Some walls already have hinges on part of their edges. Add the missing edge hinges to these walls as well?"}, shown)
        Assert.Equal({"2/1", "3/2", "5/3", "8/3", "1/1", "3/1", "6/3"}, Links())
        Assert.Equal({"1 0 2", "3 2 1"}, rows)
    End Sub

    <Fact>
    Public Sub WrongInputOrNoWallsChangeNoLinksAndShowTheHostAgain()
        Dim info As String = Nothing
        OnEdge(Sub(f)
                   C(Of TextBox)(f, "tbxKx").Text = "stiff"
                   SetHinges(f)
               End Sub)
        Answer(DialogResult.OK)
        OnEdge(Sub(f)
                   C(Of TextBox)(f, "tbxKx").Text = "1E+8"
                   C(Of CheckBox)(f, "cbxTop").Checked = False
                   C(Of CheckBox)(f, "cbxBottom").Checked = False
                   SetHinges(f)
                   info = C(Of TextBox)(f, "tbxInfo").Text
                   C(Of CheckBox)(f, "cbxTop").Checked = True
                   C(Of RadioButton)(f, "rbSelected").Checked = True
                   SetHinges(f)
               End Sub)
        Answer(DialogResult.OK)
        Answer(DialogResult.OK)
        OnEdge(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"Error in K..", "No domains selected!", ""}, shown)
        Assert.Contains("No location for edge connections selected...", info)
        Assert.Equal({"2/1", "3/2", "5/3", "8/3"}, Links())
        Assert.True(host.Visible)
    End Sub

    ' Cancel during a run of "All" (here right after the question of the preserve run): the walls it selected are deselected again.
    <Fact>
    Public Sub CancelDuringARunOfAllDeselectsTheWalls()
        OnEdge(Sub(f)
                   C(Of CheckBox)(f, "cbxPreserve").Checked = True
                   SetHinges(f)
               End Sub)
        AnswerWhile(DialogResult.Yes, Sub(edge) C(Of Button)(edge, "btnCancel").PerformClick())
        Answer(DialogResult.OK)
        OnEdge(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"2/1", "3/2", "5/3", "8/3", "1/1", "3/1"}, Links())
        Assert.Equal({False, False, False}, host.App.Model.Data.Domains.Select(Function(d) d.Selected))
        Assert.True(host.Visible)
    End Sub

    ' The form closed during a run (here right after the question of the preserve run): the run is cancelled, the host shown.
    <Fact>
    Public Sub ClosingDuringARunCancelsItAndShowsTheHostAgain()
        OnEdge(Sub(f)
                   C(Of CheckBox)(f, "cbxPreserve").Checked = True
                   SetHinges(f)
               End Sub)
        AnswerWhile(DialogResult.Yes, Sub(edge) edge.Close())
        Answer(DialogResult.OK)

        Assert.Equal(0, Click())
        Assert.Equal({""}, shown)
        Assert.Equal({False, False, False}, host.App.Model.Data.Domains.Select(Function(d) d.Selected))
        Assert.True(host.Visible)
    End Sub
End Class
