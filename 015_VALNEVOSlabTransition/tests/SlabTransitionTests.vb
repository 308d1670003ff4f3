Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports AxisVM
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each job of part 015 from the stand-in host's plug-in menu, through loader 013, on tests/step.json and tests/split.json
' (slabs as their "About" says). The user (a timer ticking in the modal loops) drives the form, the message boxes and the
' selection dialog. Numbers are written in the invariant culture, so the section is named "250x1,250".
Public Class SlabTransitionTests
    Inherits PluginSteps

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test starts with step.json open. The
    ''' menu text handed to the base must equal the plug-in's MenuItemText.
    ''' </summary>
    Public Sub New()
        MyBase.New("    Deckenabsatz")
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        host.Open(Model("step.json"))
    End Sub

    Shared Function Model(name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)
    End Function

    Sub OnForm(act As Action(Of Form))
        ' Steps run in queue order, each waiting for its form to open, so tests must enqueue them
        ' in the order the dialogs appear.
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) f.Name = "Deckenabsatz"), act))
    End Sub

    ' A message box (Mono's MessageBoxForm): its text is kept, OK closes it.
    Sub Answer()
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) f.GetType().Name = "MessageBoxForm"),
            Sub(f)
                ' The shown text is read from the message box's private field by reflection, since
                ' the form exposes it nowhere else.
                shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = DialogResult.OK
            End Sub))
    End Sub

    ' The host's modal selection: its prompt is kept, the elements at these list positions are ticked.
    Sub Pick(ParamArray items As Integer())
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) TypeOf f Is SelectionDialog),
            Sub(f)
                Dim d As SelectionDialog = CType(f, SelectionDialog)
                shown.Add("[" & d.Text & "]")
                For Each i In items
                    ' Items are ticked by their zero-based position in the dialog's list.
                    d.List.SetItemChecked(i, True)
                Next
                d.Ok.PerformClick()
            End Sub))
    End Sub

    ''' <summary>
    ''' Omitted arguments leave the input untouched. Because the same form is reused across rounds,
    ''' earlier entries stay in place.
    ''' </summary>
    Shared Sub Go(f As Form, Optional width As String = Nothing, Optional material As Integer = -1)
        If width IsNot Nothing Then C(Of TextBox)(f, "tbxWidth").Text = width
        If material >= 0 Then C(Of TreeView)(f, "trvMaterial").Nodes(material).Checked = True
        C(Of Button)(f, "btnGo").PerformClick()
    End Sub

    Function Lines(first As Integer) As String()
        ' first is 1-based: Lines(13) skips the 12 existing lines and lists the new ones as
        ' "node1-node2".
        Return host.App.Model.Data.Lines.Skip(first - 1).Select(Function(l) l.Node1 & "-" & l.Node2).ToArray()
    End Function

    Function Links() As String()
        Return host.App.Model.Data.LinkElements.Select(Function(k) $"{k.MasterLine}: {k.MasterStartLink}, {k.MasterEndLink} to {k.SlaveLine}").ToArray()
    End Function

    <Fact>
    Public Sub TheSelectedSlabsGetARibAtMidHeightLinkedRigidlyToBothEdges()
        ' Order: open selection, pick two slabs, enter 25 cm with the second material, confirm the
        ' message, close.
        OnForm(Sub(f) C(Of Button)(f, "btnStartSelection").PerformClick())
        Pick(0, 1)
        OnForm(Sub(f) Go(f, "25", 1))
        Answer()
        OnForm(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"[Select elements]", "The slab step has been created."}, shown)
        Dim d = host.App.Model.Data
        ' step.json has 12 nodes, so these are the two added nodes.
        Assert.Equal({"5 0 0.475", "5 4 0.475"}, d.Nodes.Skip(12).Select(Function(n) $"{n.X} {n.Y} {n.Z}"))
        Assert.Equal({"2-13", "3-14", "13-14", "13-5", "14-8"}, Lines(13))
        ' A width of 25 cm gives B = 0.25 m, which appears as 250 in the name.
        Assert.Equal({"250x1,250"}, d.CrossSections.Select(Function(x) x.Name))
        Assert.Equal(0.25, CDbl(d.CrossSections(0).Extra("B")))
        Assert.Equal(1.25, CDbl(d.CrossSections(0).Extra("H")), 9)
        Assert.Equal({15}, d.Lines.Select(Function(l, i) If(l.LineType = ELineType.ltRib, i + 1, 0)).Where(Function(i) i > 0))
        Assert.Equal({2, 1, 1}, {d.Lines(14).MaterialId, d.Lines(14).StartCrossSectionId, d.Lines(14).EndCrossSectionId})
        Assert.Equal({"15: 13, 14 to 2", "15: 16, 17 to 8"}, Links())
        Assert.All(d.LinkElements, Sub(k)
                                       Assert.Equal(1.0, k.Position)
                                       ' Every link has six stiffness components, all 1e8.
                                       Assert.Equal(Enumerable.Repeat(100000000.0, 6), k.Stiffnesses)
                                   End Sub)
        Assert.True(host.Visible)
    End Sub

    <Fact>
    Public Sub ALongerUpperEdgeIsSplitWhereTheLowerSlabEndsAndATakenSectionNameGetsASuffix()
        ' Replaces the step.json opened by the constructor.
        host.Open(Model("split.json"))
        OnForm(Sub(f) Go(f, "25", 0))
        Answer()
        OnForm(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Dim d = host.App.Model.Data
        ' Nodes(8) is the ninth node, the one added where the longer edge is split.
        Assert.Equal("5 4 1", $"{d.Nodes(8).X} {d.Nodes(8).Y} {d.Nodes(8).Z}")
        Assert.Equal({"8-9", "9-5", "2-10", "3-11", "10-11", "10-5", "11-9"}, Lines(8))
        ' The second domain's contour now takes in the split pieces.
        Assert.Equal({5, 6, 7, 8, 9}, d.Domains(1).Lines)
        ' The second section gets the suffix _1 because its name is already taken.
        Assert.Equal({"250x1,250", "250x1,250_1"}, d.CrossSections.Select(Function(x) x.Name))
        ' Lines(11) is the 12th line, the rib, which uses the suffixed section.
        Assert.Equal(2, d.Lines(11).StartCrossSectionId)
        Assert.Equal({"12: 10, 11 to 2", "12: 13, 14 to 9"}, Links())
    End Sub

    <Fact>
    Public Sub WrongInputChangesNothingAndLeavesTheModelUpdatingAgain()
        ' Each round provokes one validation message. Width and material typed in earlier rounds
        ' stay on the reused form, so the third round gets past them to the domain count.
        OnForm(Sub(f) Go(f))
        Answer()
        OnForm(Sub(f) Go(f, "25"))
        Answer()
        OnForm(Sub(f) Go(f, material:=0))
        Answer()
        OnForm(Sub(f) C(Of Button)(f, "btnStartSelection").PerformClick())
        ' Positions 0 and 2 are two slabs at the same height, which the plug-in refuses.
        Pick(0, 2)
        OnForm(Sub(f) Go(f))
        Answer()
        OnForm(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"Please enter a valid width in cm.", "Please choose a material.", "Please select exactly two slab domains.",
                      "[Select elements]", "The two slabs lie at the same height."}, shown)
        Dim d = host.App.Model.Data
        ' 12 nodes and 12 lines are step.json's original counts; nothing was added.
        Assert.Equal({12, 12, 0, 0}, {d.Nodes.Count, d.Lines.Count, d.CrossSections.Count, d.LinkElements.Count})
        Assert.True(host.Visible)
        ' Opening another model afterwards shows the host still accepts commands after the plug-in
        ' closes.
        host.Open(Model("split.json"))
        Assert.EndsWith("split.json", host.Text)
    End Sub

    <Fact>
    Public Sub SpeaksTheModelsLanguageAndListsTheMaterials()
        ' Set before the click, so the form reads German when it opens.
        host.App.Model.Data.ProgramLanguage = ELanguage.lngGerman
        Dim texts As String() = Nothing, materials As String() = Nothing
        OnForm(Sub(f)
                   texts = {f.Text, C(Of GroupBox)(f, "gbxWidth").Text, C(Of GroupBox)(f, "grbMaterial").Text, C(Of Button)(f, "btnGo").Text, C(Of Button)(f, "btnStartSelection").Text}
                   ' Each entry joins a material node's text and its tooltip.
                   materials = C(Of TreeView)(f, "trvMaterial").Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text & " " & n.ToolTipText).ToArray()
                   f.Close()
               End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"Deckenabsatz", "Breite", "Material", "Erstellen", "Bereiche wählen"}, texts)
        Assert.Equal({"C25/30(EC, 2) 7", "C30/37(EC, 2) 3"}, materials)
    End Sub

    ' Slab C moved under the far edge of B (x 10-15, z 0): first A and C (same height, refused), then A and B in the same
    ' dialog. Only the nodes of A and B count as contour nodes; C's nodes below B's far edge are left alone.
    <Fact>
    Public Sub ASecondSelectionInTheSameDialogLeavesTheSlabsOfTheFirstAlone()
        ' Nodes from the ninth on belong to slab C; moving them 10 in x puts C under B's far edge.
        For Each n In host.App.Model.Data.Nodes.Skip(8)
            n.X -= 10
        Next
        OnForm(Sub(f) C(Of Button)(f, "btnStartSelection").PerformClick())
        Pick(0, 2)
        OnForm(Sub(f) Go(f, "25", 1))
        Answer()
        OnForm(Sub(f) C(Of Button)(f, "btnStartSelection").PerformClick())
        Pick(0, 1)
        OnForm(Sub(f) Go(f))
        Answer()
        OnForm(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"[Select elements]", "The two slabs lie at the same height.", "[Select elements]", "The slab step has been created."}, shown)
        ' Same lines and links as the first test, so C's nodes were not taken as contour nodes.
        Assert.Equal({"2-13", "3-14", "13-14", "13-5", "14-8"}, Lines(13))
        Assert.Equal({"15: 13, 14 to 2", "15: 16, 17 to 8"}, Links())
    End Sub
End Class
