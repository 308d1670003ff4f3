Imports System.IO
Imports System.Reflection
Imports AxisVM
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each job of part 014 from the stand-in host's plug-in menu, through loader 013, on tests/beams.json (an IPE 300 beam
' of S 235, a concrete beam and an HEB 300 rib of S 355, all 5 m long; the IPE's member is meshed; the window shows
' display mode 1) and tests/setback.json (castellated beams to set back). A timer ticking in the modal loops is the user.
Public Class CastellatedBeamTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new class instance for each test, so each test gets its own host, and Dispose
    ''' releases it.
    ''' </summary>
    ReadOnly host As New MainForm(Program.Start())
    ''' <summary>
    ''' The scripted user works from this queue. Each step pairs a finder, which returns the form to
    ''' act on or Nothing while it is not shown yet, with the action to run on that form. Steps run
    ''' strictly in queue order.
    ''' </summary>
    ReadOnly steps As New Queue(Of Tuple(Of Func(Of Form), Action(Of Form)))
    ''' <summary>
    ''' Holds the first line of each message box and each selection list seen, in order, for the
    ''' tests to compare.
    ''' </summary>
    ReadOnly shown As New List(Of String)
    ''' <summary>
    ''' failed keeps the first exception only. idle counts ticks since the last step ran: at 50 ms a
    ''' tick, 200 ticks make the 10 s limit.
    ''' </summary>
    Dim failed As Exception, idle As Integer
    ''' <summary>
    ''' The timer keeps ticking inside the modal loops of the plug-in and the host, so steps run
    ''' while Click is blocked in host.Run.
    ''' </summary>
    WithEvents user As New Timer With {.Interval = 50}

    ' The model is opened from a copy of its own: a run that saves it leaves the file in bin/Debug as it is.
    Sub Open(model As String)
        Dim copy = Path.Combine(Path.GetTempPath(), "014-" & Guid.NewGuid().ToString("N") & "-" & model)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, model), copy)
        host.Open(copy)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        user.Stop()
        host.Dispose()
    End Sub

    Function Click() As Integer
        ' The one-shot timer (period -1) ends the process after 180 s if the run never comes back,
        ' long after the 10 s idle limit would have closed every window.
        Using hang As New Threading.Timer(Sub(o) Environment.FailFast("014 test hung"), Nothing, 180000, -1)
            user.Start()
            ' The item is found by its exact text. host.Run returns the plug-in's result, which
            ' the tests expect to be 0.
            Click = host.Run(host.PluginsMenu.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "    Wabenträger"))
            user.Stop()
        End Using
        ' A step's exception is thrown here, on the test thread, once the run is back. An empty
        ' queue afterwards shows the script and the run took the same path.
        If failed IsNot Nothing Then Throw failed
        Assert.Empty(steps)
    End Function

    ' Mono's timer does not tick while its own Tick runs, so a step is posted; an exception there is kept and thrown
    ' after the run. After 10 s without a step every window is closed (the plug-in's with eurOK) and the test fails.
    Private Sub user_Tick(sender As Object, e As EventArgs) Handles user.Tick
        idle += 1
        ' Message boxes are recorded before everything but the host is closed, so the timeout
        ' message tells what was on screen.
        If idle > 200 Then
            For Each w In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot host).ToList()
                If w.GetType().Name = "MessageBoxForm" Then shown.Add(Text(w))
                ' The field is written through reflection, with the enum value built from the
                ' field's own type so the boxed integer fits. This lets the loop in Execute end
                ' instead of showing the form again.
                If w.Name = "castellatedbeam" Then w.GetType().GetField("UserResult").SetValue(w, [Enum].ToObject(w.GetType().GetField("UserResult").FieldType, 5))
                w.Close()
            Next
            ' An earlier exception from a step is kept in preference to the timeout.
            failed = If(failed, New TimeoutException(steps.Count & " steps left; shown: " & String.Join(" | ", shown)))
        End If
        ' Only the head of the queue is checked, so a later step's form appearing early does not
        ' run that step.
        If steps.Count = 0 Then Exit Sub
        Dim f As Form = steps.Peek().Item1.Invoke()
        ' Nothing means the awaited form is not visible and enabled yet; the step stays queued and
        ' the next tick tries again.
        If f Is Nothing Then Exit Sub
        idle = 0
        ' The step is dequeued before its action runs, so a tick arriving while the BeginInvoke is
        ' pending cannot run it a second time.
        Dim act = steps.Dequeue().Item2
        ' BeginInvoke posts the action to the form's message queue to run after this Tick returns,
        ' so a modal box the action opens does not hold up the handler.
        f.BeginInvoke(Sub()
                          Try
                              act.Invoke(f)
                          Catch ex As Exception
                              failed = If(failed, ex)
                          End Try
                      End Sub)
    End Sub

    Shared Function Find(which As Func(Of Form, Boolean)) As Form
        ' Only visible and enabled forms count, so a form that is hidden or disabled behind a
        ' modal box is not acted on; the first match wins.
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Enabled AndAlso which(f))
    End Function

    Shared Function C(Of T As Control)(f As Form, name As String) As T
        ' Searches child controls at any depth and takes the first match. An unknown name throws
        ' inside the step, and that becomes the test failure.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Sub OnForm(name As String, act As Action(Of Form))
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Find(Function(f) f.Name = name), act))
    End Sub

    Sub OnBeam(act As Action(Of Form))
        OnForm("castellatedbeam", act)
    End Sub

    Shared Function Text(box As Form) As String
        ' Reads the box's private msgbox_text field through reflection.
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    ' A message box: its first line is kept, the answer closes it. The user's act on the plug-in's form, if given, follows once
    ' the box has closed and the run shows its STOP button.
    Sub Answer(result As DialogResult, Optional andThen As Action(Of Form) = Nothing)
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Find(Function(f) f.GetType().Name = "MessageBoxForm"),
            Sub(f)
                ' Only the first line is kept, so the lists of reasons under a message stay out of
                ' the comparison.
                shown.Add(Text(f).Split({vbCrLf}, StringSplitOptions.None)(0))
                If andThen IsNot Nothing Then
                    Dim beam = Application.OpenForms.Cast(Of Form)().Single(Function(x) x.Name = "castellatedbeam")
                    Dim stopButton = C(Of Button)(beam, "btnSTOP")
                    Dim go As EventHandler = Nothing
                    go = Sub()
                             ' The handler ignores changes to hidden and removes itself at the
                             ' first change to visible, so the follow-up runs once.
                             If Not stopButton.Visible Then Exit Sub
                             RemoveHandler stopButton.VisibleChanged, go
                             beam.BeginInvoke(Sub() andThen(beam))
                         End Sub
                    AddHandler stopButton.VisibleChanged, go
                End If
                ' Setting DialogResult on a modal form closes it and hands this answer back to the
                ' caller of ShowDialog.
                f.DialogResult = result
            End Sub))
    End Sub

    ' The host's modal selection: the elements at these list positions are ticked.
    Sub Pick(ParamArray items As Integer())
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Find(Function(f) TypeOf f Is SelectionDialog),
            Sub(f)
                Dim d As SelectionDialog = CType(f, SelectionDialog)
                shown.Add("[" & String.Join(", ", Enumerable.Range(0, d.List.Items.Count).Select(Function(i) CStr(d.List.Items(i)).Split(":"c)(0))) & "]")
                For Each i In items
                    d.List.SetItemChecked(i, True)
                Next
                d.Ok.PerformClick()
            End Sub))
    End Sub

    Function D() As ModelData
        Return host.App.Model.Data
    End Function

    Function Section(i As Integer) As ItemData
        ' Lines carry 1-based section ids while the list is 0-based, so Section(3) is
        ' CrossSections(2), here "WPE 300 (a)".
        Return D().CrossSections(i - 1)
    End Function

    ' The lines at y = yLine from x = 0 on: length and start/end section names.
    Function Pieces(yLine As Double) As String()
        Dim n = D().Nodes
        ' Keeps lines whose two nodes both lie at y = yLine and sorts them by the smaller x, so
        ' the pieces read along the beam. Lengths use the invariant culture with four decimals,
        ' e.g. "0.2090".
        Return D().Lines.Where(Function(l) n(l.Node1 - 1).Y = yLine AndAlso n(l.Node2 - 1).Y = yLine).
            OrderBy(Function(l) Math.Min(n(l.Node1 - 1).X, n(l.Node2 - 1).X)).
            Select(Function(l) Math.Abs(n(l.Node2 - 1).X - n(l.Node1 - 1).X).ToString("0.0000", Globalization.CultureInfo.InvariantCulture) & " " & l.LineType.ToString() & " " &
                Section(l.StartCrossSectionId).Name & " - " & Section(l.EndCrossSectionId).Name).ToArray()
    End Function

    Shared Function Polygons(s As ItemData) As Double()()()
        ' Each polygon is an array of points; the tests read index 1 of a point as z.
        Return s.Extra("Polygons").ToObject(Of Double()()())()
    End Function

    <Fact>
    Public Sub ConvertsTheSelectedIpeIntoACastellatedBeamAfterTheSelection()
        Open("beams.json")
        OnBeam(Sub(f) C(Of Button)(f, "btnCastellatedBeam").PerformClick())
        Answer(DialogResult.Yes)
        Pick(0)
        Answer(DialogResult.No)
        Answer(DialogResult.Yes)
        OnBeam(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"All meshes of the model will be deleted. Continue?", "[Line 1, Line 2, Line 3]",
                      "Conversion finished. Save the model now?", "Set the display back to what it was?"}, shown)
        Assert.Equal({"IPE 300", "HEB 300", "WPE 300 (a)", "WPE 300 (b)", "WPE 300 (c)"}, D().CrossSections.Select(Function(s) s.Name))
        Dim p = Pieces(0)
        Assert.Equal(41, p.Length)
        Assert.Equal({"0.2090 ltBeam WPE 300 (a) - WPE 300 (a)", "0.0866 ltBeam WPE 300 (c) - WPE 300 (b)", "0.1500 ltBeam WPE 300 (b) - WPE 300 (b)",
                      "0.0866 ltBeam WPE 300 (b) - WPE 300 (c)", "0.1500 ltBeam WPE 300 (a) - WPE 300 (a)"}, p.Take(5))
        Assert.Equal("0.2090 ltBeam WPE 300 (a) - WPE 300 (a)", p.Last())
        ' 93.9 / 235000 × √3 × 1.05 ≈ 0.00072668.
        Assert.Equal(93.9 / 235000 * Math.Sqrt(3) * 1.05, CDbl(Section(4).Extra("aZ")), 9)
        ' (a) the full I of height htot 0.45 with its fillet arcs; (b) two tees whose webs end at z = ±(htot/2 - h1) = ±0.15;
        ' (c) the same with the webs ending at ±0.05 htot.
        Dim a = Polygons(Section(3)), b = Polygons(Section(4)), cc = Polygons(Section(5))
        Assert.Equal(16, a.Single().Length)
        ' The top of the full section lies at htot/2 = 0.45 / 2 = 0.225.
        Assert.Equal(0.225, a(0).Max(Function(q) q(1)), 9)
        Assert.Equal({0.15, 0.15}, b.Select(Function(t) Math.Round(t.Min(Function(q) Math.Abs(q(1))), 9)).ToArray())
        ' 0.05 × htot = 0.05 × 0.45 = 0.0225.
        Assert.Equal({0.0225, 0.0225}, cc.Select(Function(t) Math.Round(t.Min(Function(q) Math.Abs(q(1))), 9)).ToArray())
        Assert.All({3, 4, 5}, Sub(i) Assert.Equal(9, Section(i).Extra("StressPoints").Count()))
        Assert.False(D().Members(0).Extra.ContainsKey("Mesh"))
        Assert.Equal(EDisplay.dHidden, host.App.Model.Display)
    End Sub

    <Fact>
    Public Sub ChangesNothingWhenTheMeshesAreNotToBeDeleted()
        Open("beams.json")
        ' The line is selected before the run, so no Pick step is needed.
        D().Lines(0).Selected = True
        OnBeam(Sub(f) C(Of Button)(f, "btnCastellatedBeam").PerformClick())
        Answer(DialogResult.No)

        Assert.Equal(0, Click())
        ' After No only the first question was shown, and the mesh, lines and sections are as they
        ' were.
        Assert.Equal({"All meshes of the model will be deleted. Continue?"}, shown)
        Assert.True(D().Members(0).Extra.ContainsKey("Mesh"))
        Assert.Equal(3, D().Lines.Count)
        Assert.Equal(2, D().CrossSections.Count)
    End Sub

    <Fact>
    Public Sub ConvertsOnlyTheLinesOfSteelIOrHSectionsInTheTable()
        Open("beams.json")
        D().Lines(1).Selected = True
        OnBeam(Sub(f) C(Of Button)(f, "btnCastellatedBeam").PerformClick())
        Answer(DialogResult.Yes)
        ' OK answers the notice that none of the selected lines can be converted; the model keeps
        ' its three lines.
        Answer(DialogResult.OK)
        Assert.Equal(0, Click())
        Assert.Equal(3, D().Lines.Count)

        D().Lines(2).Selected = True
        OnBeam(Sub(f) C(Of Button)(f, "btnCastellatedBeam").PerformClick())
        Answer(DialogResult.Yes)
        Answer(DialogResult.Yes)
        Answer(DialogResult.No)
        Answer(DialogResult.Yes)
        Assert.Equal(0, Click())

        Assert.Equal({"All meshes of the model will be deleted. Continue?", "None of the selected lines can be converted. Possible reasons:",
                      "All meshes of the model will be deleted. Continue?", "Some of the selected lines cannot be converted. Possible reasons:",
                      "Conversion finished. Save the model now?", "Set the display back to what it was?"}, shown)
        Assert.Equal({"5.0000 ltBeam IPE 300 - IPE 300"}, Pieces(2))
        Dim p = Pieces(4)
        Assert.Equal(41, p.Length)
        Assert.Equal("0.0866 ltRib WE  300 B (c) - WE  300 B (b)", p(1))
        ' 278 / 355000 × √3 × 1.05 ≈ 0.0014199.
        Assert.Equal(278 / 355000 * Math.Sqrt(3) * 1.05, CDbl(D().CrossSections.Single(Function(s) s.Name = "WE  300 B (b)").Extra("aZ")), 9)
    End Sub

    <Fact>
    Public Sub ConvertsWithTheOpeningsTypedInTheCustomMode()
        Open("beams.json")
        D().Lines(0).Selected = True
        OnBeam(Sub(f)
                   C(Of RadioButton)(f, "radioButtonCustom").Checked = True
                   C(Of NumericUpDown)(f, "tbxPhiValue").Value = 55
                   C(Of TextBox)(f, "tbxeValue").Text = "0.2"
                   C(Of TextBox)(f, "tbxh1Value").Text = "0.08"
                   C(Of TextBox)(f, "tbxhtot").Text = "0.5"
                   C(Of Button)(f, "btnCastellatedBeam").PerformClick()
               End Sub)
        Answer(DialogResult.Yes)
        Answer(DialogResult.No)
        Answer(DialogResult.No)

        Assert.Equal(0, Click())
        Dim p = Pieces(0)
        Assert.Equal(29, p.Length)
        Assert.Equal({"0.2197 ltBeam IPE 300 CB (a) - IPE 300 CB (a)", "0.1400 ltBeam IPE 300 CB (c) - IPE 300 CB (b)"}, p.Take(2))
        ' ψ = 1.5 (h1 - tf)/e, ks = (1 - (h - 2 h1)/(h - 2 tf)) √(ψ/(1 + ψ)), aZ = ks (h - 2 tf) tw
        Assert.Equal(0.00057548, CDbl(Section(4).Extra("aZ")), 8)
        ' The custom htot of 0.5 puts the top at 0.25.
        Assert.Equal(0.25, Polygons(Section(3))(0).Max(Function(q) q(1)), 9)
    End Sub

    ' (5 - e)/(2 e (1 + 1/tan 55°)) = 5.59 with e = 0.25: five whole cycles, and both solid end pieces are e + 0.2497 long.
    <Fact>
    Public Sub KeepsTheSolidEndPiecesAtLeastEWhenTheCycleCountEndsInAHalfOrMore()
        Open("beams.json")
        D().Lines(0).Selected = True
        OnBeam(Sub(f)
                   C(Of RadioButton)(f, "radioButtonCustom").Checked = True
                   C(Of NumericUpDown)(f, "tbxPhiValue").Value = 55
                   C(Of TextBox)(f, "tbxeValue").Text = "0.25"
                   C(Of Button)(f, "btnCastellatedBeam").PerformClick()
               End Sub)
        Answer(DialogResult.Yes)
        Answer(DialogResult.No)
        Answer(DialogResult.No)

        Assert.Equal(0, Click())
        Dim p = Pieces(0)
        Assert.Equal(21, p.Length)
        Assert.Equal({"0.4997 ltBeam IPE 300 CB (a) - IPE 300 CB (a)", "0.4997 ltBeam IPE 300 CB (a) - IPE 300 CB (a)"}, {p.First(), p.Last()})
    End Sub

    <Fact>
    Public Sub SetsTheSelectedCastellatedBeamsBackToRolledSections()
        Open("setback.json")
        OnBeam(Sub(f) C(Of Button)(f, "setInitSectBtn").PerformClick())
        Pick(1, 5, 6, 7)
        Answer(DialogResult.OK)
        OnBeam(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"[Node 1, Node 2, Node 3, Node 4, Node 5, Line 1, Line 2, Line 3]",
                      "The selected castellated beams are rolled sections again."}, shown)
        Assert.Equal({"IPE 300", "HEA 260"}, D().CrossSections.Skip(3).Select(Function(s) s.Name))
        Assert.Equal(4, D().Nodes.Count)
        Assert.Equal({"1-2 ltBeam 4/4", "3-4 ltRib 5/5"}, D().Lines.Select(Function(l) $"{l.Node1}-{l.Node2} {l.LineType} {l.StartCrossSectionId}/{l.EndCrossSectionId}"))
    End Sub

    <Fact>
    Public Sub StartsInTheProgramsLanguageSwitchesLanguageAndShowsHelpAndInfo()
        Open("beams.json")
        D().ProgramLanguage = ELanguage.lngGerman
        Dim texts As New List(Of String), info As String = Nothing
        ' Reads Program's private static updateServer field through reflection. before is the log
        ' count at that moment, so only entries written by this run are checked.
        Dim server = GetType(Program).GetField("updateServer", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), before As Integer = server.Logs.Length
        OnBeam(Sub(f)
                   texts.Add(f.Text)
                   ' Choosing FR changes the title and the radio button's text at once, before
                   ' Help is opened.
                   C(Of ComboBox)(f, "cbSprache").SelectedItem = "FR"
                   texts.Add(f.Text & "|" & C(Of RadioButton)(f, "radioButtonCustom").Text)
                   C(Of Button)(f, "btnHelp").PerformClick()
               End Sub)
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Find(Function(f) f.GetType().Name = "frmHelp"),
            Sub(f)
                texts.Add(f.Text & "|" & f.Controls(0).Text.Split({vbCrLf}, StringSplitOptions.None)(0))
                f.Close()
            End Sub))
        OnBeam(Sub(f) C(Of Button)(f, "btnInfo").PerformClick())
        OnForm("AppInfoForm", Sub(f)
                                  info = C(Of Label)(f, "lblAppName").Text
                                  ' The background window is closed along with the info form, so
                                  ' the plug-in's form becomes usable again for the next step.
                                  Find(Function(b) b.Name = "frmBackground").Close()
                              End Sub)
        OnBeam(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"Wabenträger", "Poutres alvéolaires|personnalisé", "Poutres alvéolaires|Angle de coupe: phi [°]"}, texts)
        Assert.Equal("CyvoTro", info)
        ' The usage log of the start carries the hashed dongle number that the catalogue gives (Str: " 1000").
        Assert.True(Threading.SpinWait.SpinUntil(Function() server.Logs.Length > before, 10000))
        Assert.Contains(String.Concat(Security.Cryptography.SHA256.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(" " & StandIns.Catalog.Dongle)).Select(Function(b) b.ToString("x2"))), CStr(server.Logs(before)))
    End Sub

    ' STOP pressed as the run goes on with the lines that can be converted: the undo offer undoes the deleted mesh too.
    <Fact>
    Public Sub StopDuringAConversionOffersTheUndo()
        Open("beams.json")
        D().Lines(0).Selected = True
        D().Lines(1).Selected = True
        OnBeam(Sub(f) C(Of Button)(f, "btnCastellatedBeam").PerformClick())
        Answer(DialogResult.Yes)
        ' Yes answers that only some lines can be converted, and STOP is pressed once it shows;
        ' the third Yes accepts the undo offer.
        Answer(DialogResult.Yes, Sub(f) C(Of Button)(f, "btnSTOP").PerformClick())
        Answer(DialogResult.Yes)

        Assert.Equal(0, Click())
        Assert.Equal({"All meshes of the model will be deleted. Continue?", "Some of the selected lines cannot be converted. Possible reasons:",
                      "Stopped. Undo the changes?"}, shown)
        Assert.True(D().Members(0).Extra.ContainsKey("Mesh"))
        ' The undo brings back the deleted mesh and leaves only the two original sections.
        Assert.Equal(2, D().CrossSections.Count)
    End Sub

    ' The form closed as the run goes on: the run stops as with STOP, and the host is shown again.
    <Fact>
    Public Sub ClosingDuringAConversionStopsIt()
        Open("beams.json")
        D().Lines(0).Selected = True
        D().Lines(1).Selected = True
        OnBeam(Sub(f) C(Of Button)(f, "btnCastellatedBeam").PerformClick())
        Answer(DialogResult.Yes)
        Answer(DialogResult.Yes, Sub(f) f.Close())
        Answer(DialogResult.Yes)

        Assert.Equal(0, Click())
        Assert.Equal("Stopped. Undo the changes?", shown.Last())
        Assert.True(D().Members(0).Extra.ContainsKey("Mesh"))
        ' After the stop the host window is visible again.
        Assert.True(host.Visible)
    End Sub
End Class
