Imports System.IO
Imports System.Reflection
Imports AxisVM
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each job of part 011 from the stand-in host's plug-in menu, through loader 013, on tests/walls.json:
' wall A (4 m x 2.5 m, 2000 kg, bottom line 1), wall B (3 m x 3 m, 1800 kg, bottom lines 5 and 6), slab (meshless),
' g = 9.81; loads: self-weight of B, a nodal force, self-weight of A (last). The user (a timer) drives the dialogs.
Public Class MasonryTests
    Inherits PluginSteps

    Public Sub New()
        ' The menu text is passed exactly as MenuItemText returns it, leading spaces included.
        MyBase.New("    Nicht tragende Mauerwerkswände")
        ' Every test reopens walls.json, so each one starts from the same three domains and three
        ' loads.
        host.Open(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "walls.json"))
    End Sub

    ''' <summary>
    ''' Each queued step pairs a function that waits for a form matching which with the action run
    ''' on it. Steps run in queue order, so the calls in a test are the user's actions in sequence.
    ''' </summary>
    Sub Enqueue(which As Func(Of Form, Boolean), act As Action(Of Form))
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(
            Function() Open(which), act))
    End Sub

    Sub OnWalls(act As Action(Of Form))
        Enqueue(Function(f) f.Name = "NonLoadBearingWallForm", act)
    End Sub

    ' The wall conversion: load case and option chosen, the walls ticked in the host's selection, the form closed after.
    Sub Convert(loadCase As Integer, rb As String, ParamArray walls As Integer())
        ' Sets the load case index and the option, then starts the selection. The walls form
        ' closes and the host's selection dialog follows.
        OnWalls(Sub(f)
                    C(Of ComboBox)(f, "cbComponent").SelectedIndex = loadCase
                    C(Of RadioButton)(f, rb).Checked = True
                    C(Of Button)(f, "BtnSelectionWalls").PerformClick()
                End Sub)
        Enqueue(Function(f) TypeOf f Is SelectionDialog,
            Sub(f)
                Dim d As SelectionDialog = CType(f, SelectionDialog)
                ' Indexes follow the model's domain order, so 0 is wall A and 1 is wall B.
                For Each i In walls
                    d.List.SetItemChecked(i, True)
                Next
                d.Ok.PerformClick()
            End Sub)
    End Sub

    Function Loads() As String()
        ' Load names in model order, which shows where new loads are appended and which were
        ' removed.
        Return host.App.Model.Data.Loads.Select(Function(l) l.Name).ToArray()
    End Function

    ' Each placed line load: load case, pz1, pz2, Nz and its polyline.
    Function LineLoads() As String()
        Return host.App.Model.Data.Loads.Where(Function(l) l.Type = "LoadDomainPolyLine").Select(
            Function(l) l.LoadCase & " " & l.Values(4).ToString("0.000") & " " & l.Values(5).ToString("0.000") & " " & l.Values(10) & " " &
                        l.Extra("DistributionType").ToString() & " " & l.Extra("Polygon").ToString(Newtonsoft.Json.Formatting.None)).ToArray()
    End Function

    <Fact>
    Public Sub PlacesEachWallsWeightAsLineLoadOnItsBottomEdges()
        ' Load case index 1 shows up as load case 2 in the line loads, and index 0 in the next
        ' test as 1. "rbNurLast" only adds loads, so both self-weights and all domains remain.
        Convert(1, "rbNurLast", 0, 1)
        OnWalls(Sub(f) f.Close())

        ' Click returns the plug-in's result for the menu click, which is always 0.
        Assert.Equal(0, Click())
        ' A: 2000 * 9.81 / 4 / 1000 = 4.905 kN/m on line 1; B: 1800 * 9.81 / 3 / 1000 = 5.886 kN/m on lines 5 and 6.
        Assert.Equal({"2 -4.905 -4.905 1 dtGlobal [[0.0,0.0,0.0],[4.0,0.0,0.0]]",
                      "2 -5.886 -5.886 1 dtGlobal [[0.0,5.0,0.0],[2.0,5.0,0.0]]",
                      "2 -5.886 -5.886 1 dtGlobal [[2.0,5.0,0.0],[3.0,5.0,0.0]]"}, LineLoads())
        ' The three line loads are appended after the existing three loads and named by their
        ' position, Load 4 to Load 6.
        Assert.Equal({"Self weight B", "Point", "Self weight A", "Load 4", "Load 5", "Load 6"}, Loads())
        Assert.Equal({"Wall A", "Wall B", "Slab"}, host.App.Model.Data.Domains.Select(Function(d) d.Name))
    End Sub

    <Fact>
    Public Sub DeletesTheSelfWeightOfTheWallAlsoWhenItIsTheLastLoad()
        ' Wall A's self-weight is the last load. Deleting it leaves two loads, and the new line
        ' load takes the next name, Load 3.
        Convert(0, "rbEigengewichtLoeschen", 0)
        OnWalls(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"Self weight B", "Point", "Load 3"}, Loads())
        Assert.Equal({"1 -4.905 -4.905 1 dtGlobal [[0.0,0.0,0.0],[4.0,0.0,0.0]]"}, LineLoads())
    End Sub

    <Fact>
    Public Sub DeletesTheSelectedWallsByUidAfterPlacingTheLoads()
        ' Deleting the walls also removes both walls' self-weights, leaving only Slab and the
        ' point load before the three line loads.
        Convert(1, "rbWandLoeschen", 0, 1)
        OnWalls(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"Slab"}, host.App.Model.Data.Domains.Select(Function(d) d.Name))
        Assert.Equal(3, LineLoads().Length)
        Assert.Equal({"Point", "Load 4", "Load 5", "Load 6"}, Loads())
    End Sub

    <Fact>
    Public Sub UndoesTheWholeConversion()
        Convert(1, "rbWandLoeschen", 0)
        OnWalls(Sub(f)
                    ' goBack reverts every change of the conversion before the form is closed.
                    C(Of Button)(f, "goBack").PerformClick()
                    f.Close()
                End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"Self weight B", "Point", "Self weight A"}, Loads())
        Assert.Equal({"Wall A", "Wall B", "Slab"}, host.App.Model.Data.Domains.Select(Function(d) d.Name))
    End Sub

    <Fact>
    Public Sub DeletesAllMeshes()
        OnWalls(Sub(f)
                    ' After delMesh no domain may keep a Mesh entry.
                    C(Of Button)(f, "delMesh").PerformClick()
                    f.Close()
                End Sub)

        Assert.Equal(0, Click())
        Assert.All(host.App.Model.Data.Domains, Sub(d) Assert.False(d.Extra.ContainsKey("Mesh")))
    End Sub

    <Fact>
    Public Sub WithNoWallSelectedTellsTheErrorAndChangesNothing()
        ' No wall indexes are given, so the selection dialog is confirmed with nothing ticked.
        Convert(1, "rbWandLoeschen")
        Enqueue(Function(f) f.GetType().Name = "MessageBoxForm",
            Sub(f)
                shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                ' Answering OK lets the walls form continue to its next showing, which the last
                ' step closes.
                f.DialogResult = DialogResult.OK
            End Sub)
        OnWalls(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Single(shown)
        ' The message ends with the failing function's name and the error line naming the same
        ' function.
        Assert.EndsWith("selectInputElements" & vbNewLine & "Error in function : selectInputElements()", shown(0))
        Assert.Equal({"Self weight B", "Point", "Self weight A"}, Loads())
        Assert.Equal(3, host.App.Model.Data.Domains.Count)
    End Sub

    <Fact>
    Public Sub StartsInTheProgramsLanguageSwitchesLanguageAndShowsTheInfo()
        Dim texts As New List(Of String), info As String = Nothing
        ' The model's language is set before the click, so the form starts in French.
        host.App.Model.Data.ProgramLanguage = ELanguage.lngFrench
        OnWalls(Sub(f)
                    texts.Add(f.Text & "|" & C(Of Button)(f, "BtnSelectionWalls").Text & "|" & C(Of ComboBox)(f, "cbComponent").Text)
                    ' Choosing EN retranslates the caption and the selection button immediately.
                    C(Of ComboBox)(f, "cbSprache").SelectedItem = "EN"
                    texts.Add(f.Text & "|" & C(Of Button)(f, "BtnSelectionWalls").Text)
                    C(Of Button)(f, "btnInfo").PerformClick()
                End Sub)
        Enqueue(Function(f) f.Name = "AppInfoForm",
            Sub(f)
                info = C(Of Label)(f, "lblAppName").Text
                ' Closing the background form is enough: it owns the info form, which closes with
                ' it, as the parent case in InfoTests shows.
                Application.OpenForms.Cast(Of Form)().First(Function(b) b.Name = "frmBackground").Close()
            End Sub)
        OnWalls(Sub(f) f.Close())

        Assert.Equal(0, Click())
        ' The load case name comes from the model, so "Self weight" is not translated even in the
        ' French form.
        Assert.Equal({"Murs en maçonnerie non porteurs|Sélection|Self weight", "Non-load-bearing masonry walls|Select"}, texts)
        Assert.Equal("CyvoTro", info)
    End Sub
End Class
