Imports System.IO
Imports AxisVM
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each job of part 022 from the stand-in host's plug-in menu, through loader 013, on a 6 x 4 slab (tests/slab.json: one
' window; tests/slab-two-windows.json: two stacked windows of unequal height, the lower one active).
' The user (a timer ticking in the dialog's modal loop) clicks the dialog's buttons.
Public Class ReinforcementDisplayTests
    Inherits PluginSteps

    ''' <summary>
    ''' The menu text, leading spaces included, is passed to PluginSteps unchanged; the tests open
    ''' the plug-in through that base class.
    ''' </summary>
    Public Sub New()
        MyBase.New("    Bewehrungsdarstellung")
    End Sub

    ''' <summary>
    ''' Model names are resolved against the test assembly's folder, not the working directory, so
    ''' slab.json and slab-two-windows.json must sit next to the built tests.
    ''' </summary>
    Overloads Sub Open(model As String)
        host.Open(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, model))
    End Sub

    Sub OnDialog(act As Action(Of Form))
        ' The step pairs a function that fetches the dialog named MainMsgBox, using the base
        ' class's predicate overload of Open, with the action the user performs on it.
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) f.Name = "MainMsgBox"), act))
    End Sub

    ' The user clicks these buttons one after the other, then closes the dialog.
    Sub Press(ParamArray buttons As String())
        ' The buttons are clicked in the given order, and each click can already rebuild the
        ' windows, so the last layout or result type clicked wins. Closing the dialog ends its
        ' modal loop so that Click can return.
        OnDialog(Sub(f)
                     For Each b In buttons
                         C(Of RadioButton)(f, b).PerformClick()
                     Next
                     f.Close()
                 End Sub)
    End Sub

    ' The windows as the host keeps them: place, size, display mode and result component.
    Function Windows() As String()
        ' Each window becomes "left,top widthxheight mode component", e.g. "0,0 400x600
        ' dmConcreteDesign rc_rAsbx" for the left half of an 800 x 600 area.
        Return host.App.Model.Data.Windows.Select(Function(w) $"{w.Left},{w.Top} {w.Width}x{w.Height} {w.DisplayMode} {w.ResultComponent}").ToArray()
    End Function

    <Fact>
    Public Sub SplitsTheWindowIntoTwoSideBySideForRequiredReinforcementInX()
        Open("slab.json")
        ' Required reinforcement in X gives the bottom (rc_rAsbx) and top (rc_rAstx) components in
        ' two 400-wide, full-height windows.
        Press("rbReqReinf", "rbX")

        Assert.Equal(0, Click())
        Assert.Equal({"0,0 400x600 dmConcreteDesign rc_rAsbx", "400,0 400x600 dmConcreteDesign rc_rAstx"}, Windows())
        For Each w In host.App.Model.Data.Windows
            ' Each new window is zoomed to the 6 x 4 slab, with domains shown and parameters
            ' hidden.
            Assert.Equal({0.0, 6.0, 0.0, 4.0}, {w.World.Left, w.World.Right, w.World.Bottom, w.World.Top})
            Assert.True(w.ReinfDomain)
            Assert.False(w.ReinfParams)
        Next
        Assert.Contains(host.Tabs.TabPages.Cast(Of TabPage)(), Function(t) t.Text = "Windows (2)")
    End Sub

    <Fact>
    Public Sub GivesEachLayoutAndResultTypeItsComponents()
        Dim seen As New List(Of String)
        Open("slab.json")
        ' The first click only sets the result type, so it isn't recorded. After rbReinfDiff the
        ' layout is still the bottom one from rbBottom, which is why it gives rc_rdAsxb,
        ' rc_rdAsyb, and rbX then swaps in the X pair.
        OnDialog(Sub(f)
                     For Each b In {"rbActualReinf", "rbY", "rbTop", "rbBottom", "rbReinfDiff", "rbX"}
                         C(Of RadioButton)(f, b).PerformClick()
                         If b <> "rbActualReinf" Then seen.Add(b & ": " & String.Join(", ", host.App.Model.Data.Windows.Select(Function(w) w.ResultComponent)))
                     Next
                     f.Close()
                 End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"rbY: rc_arAsyb, rc_arAsyt", "rbTop: rc_arAsxt, rc_arAsyt", "rbBottom: rc_arAsxb, rc_arAsyb",
                      "rbReinfDiff: rc_rdAsxb, rc_rdAsyb", "rbX: rc_rdAsxb, rc_rdAsxt"}, seen)
        Assert.Equal(2, Windows().Length)
    End Sub

    <Fact>
    Public Sub AllGivesFourWindowsAndResetKeepsTheFirstOne()
        Dim all As String() = Nothing
        Open("slab-two-windows.json")
        OnDialog(Sub(f)
                     ' The four windows are read before Reset. They form a 2 x 2 grid of 400 x 300
                     ' windows, top components in the upper row and bottom ones in the lower row.
                     C(Of RadioButton)(f, "rbAll").PerformClick()
                     all = Windows()
                     ' Reset keeps only the first window, rc_rdAsxt, and stretches it back over
                     ' the whole 800 x 600 area.
                     C(Of RadioButton)(f, "rbReset").PerformClick()
                     f.Close()
                 End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"0,0 400x300 dmConcreteDesign rc_rdAsxt", "400,0 400x300 dmConcreteDesign rc_rdAsyt",
                      "0,300 400x300 dmConcreteDesign rc_rdAsxb", "400,300 400x300 dmConcreteDesign rc_rdAsyb"}, all)
        Assert.Equal({"0,0 800x600 dmConcreteDesign rc_rdAsxt"}, Windows())
    End Sub

    <Fact>
    Public Sub PreselectsTheResultTypeOfTheActiveWindowAndLeavesTheWindows()
        Dim checkedTypes As String() = Nothing
        Open("slab-two-windows.json")
        OnDialog(Sub(f)
                     ' Only the result type is checked; the active lower window shows rc_rdAsyt,
                     ' so the difference type comes preselected.
                     checkedTypes = {"rbActualReinf", "rbReqReinf", "rbReinfDiff"}.Where(Function(b) C(Of RadioButton)(f, b).Checked).ToArray()
                     f.Close()
                 End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"rbReinfDiff"}, checkedTypes)
        ' Closing without a click leaves both windows as loaded, including their unequal heights
        ' and the 2D isosurface mode.
        Assert.Equal({"0,0 800x200 dmIsosurfaces2D rc_rAsbx", "0,200 800x400 dmIsosurfaces2D rc_rdAsyt"}, Windows())
    End Sub

    <Fact>
    Public Sub MakesTwoSideBySideWindowsOutOfTwoOfUnequalHeight()
        Open("slab-two-windows.json")
        ' No result type is clicked, so the preselected difference type is used: two windows of
        ' 200 and 400 height become two full-height halves with rc_rdAsyb and rc_rdAsyt.
        Press("rbY")

        Assert.Equal(0, Click())
        Assert.Equal({"0,0 400x600 dmConcreteDesign rc_rdAsyb", "400,0 400x600 dmConcreteDesign rc_rdAsyt"}, Windows())
    End Sub

    <Fact>
    Public Sub ShowsOrHidesTheReinforcementSymbolsInEveryWindow()
        Open("slab-two-windows.json")
        OnDialog(Sub(f)
                     ' Setting Checked directly, without a click, is enough; the closing dialog
                     ' applies both boxes to every window.
                     C(Of CheckBox)(f, "CbxReinfDomains").Checked = False
                     C(Of CheckBox)(f, "CbxReinfParams").Checked = True
                     f.Close()
                 End Sub)

        Assert.Equal(0, Click())
        Assert.All(host.App.Model.Data.Windows, Sub(w) Assert.Equal({False, True}, {w.ReinfDomain, w.ReinfParams}))
    End Sub

    <Fact>
    Public Sub StartsInTheProgramsLanguageSwitchesLanguageAndShowsTheInfo()
        Dim texts As New List(Of String), info As String = Nothing
        Open("slab.json")
        host.App.Model.Data.ProgramLanguage = ELanguage.lngGerman
        OnDialog(Sub(f)
                     texts.Add(f.Text & "|" & C(Of RadioButton)(f, "rbTop").Text)
                     ' Choosing "HU" retranslates the title and the radio buttons while the dialog
                     ' is open.
                     C(Of ComboBox)(f, "cbSprache").SelectedItem = "HU"
                     texts.Add(f.Text & "|" & C(Of RadioButton)(f, "rbTop").Text)
                     C(Of Button)(f, "btnInfo").PerformClick()
                 End Sub)
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) f.Name = "AppInfoForm"),
            Sub(f)
                info = C(Of Label)(f, "lblAppName").Text
                ' The info step closes the form named frmBackground, not AppInfoForm itself. The
                ' third step then finds the dialog again and closes it.
                Open(Function(b) b.Name = "frmBackground").Close()
            End Sub))
        OnDialog(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"Bewehrungsdarstellung|Oben", "Vasalás megjelenítése|Felső"}, texts)
        Assert.Equal("CyvoTro", info)
    End Sub
End Class
