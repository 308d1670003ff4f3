Imports AxisVMHost
Imports EVDELIX
Imports Newtonsoft.Json.Linq
Imports Xunit

''' <summary>The rules and error paths the jobs rest on.</summary>
Public Class RuleTests

    ''' <summary>Setup warns about walls with reduced membrane stiffness (before its licence check).</summary>
    <Fact>
    Public Sub ReducedWallStiffness_IsReported()
        ' Only the first domain gets a factor of 0.5. The host opens with that changed data before
        ' Run starts from the menu, so the warning is checked as the very first message of the
        ' run.
        Using host = OpenHost(Sub(d) d.Domains(0).Extra("ssr_Nx") = 0.5), user As New User()
            host.Run(MenuEntry(host))
            user.Done()
            Assert.Equal("Die Wände haben abgeminderte Membransteifigkeiten (Nx, Ny, Nxy ungleich 1).", user.Messages.First())
        End Using
    End Sub

    <Fact>
    Public Sub HingedWallDeclined_IsNotAdded_AndANodeOffTheStoreysIsNoClampingLevel()
        ' shown counts the showings of the WallDefinition window. The handler branches on it: the
        ' first showing edits, the second reads the tree and starts the node pick, and the third
        ' reads the clamping level.
        Dim seen As New List(Of String), shown = 0
        Using host = OpenHost(), user As New User()
            ' Only the hinged-domain question is answered "No". Every other text returns Nothing,
            ' so no other question is declined here.
            user.Answer = Function(t) If(t.StartsWith("Dieser Bereich ist gelenkig"), "No", Nothing)
            user.On("WallDefinition", Sub(w)
                                          shown += 1
                                          If shown = 1 Then
                                              ' Adds an empty wall, selects its node and asks to
                                              ' add a domain. The selection dialog then ticks the
                                              ' hinged wall, which raises the question declined
                                              ' above.
                                              Ctl(Of Button)(w, "btnWandAdd").PerformClick()
                                              Ctl(Of TreeView)(w, "TreeView1").SelectedNode = Ctl(Of TreeView)(w, "TreeView1").Nodes(0)
                                              Ctl(Of Button)(w, "btnBerAdd").PerformClick()
                                          ElseIf shown = 2 Then
                                              ' The tree is read before anything else changes, so
                                              ' it shows the wall exactly as the declined question
                                              ' left it.
                                              seen.AddRange(Tree(w))
                                              Ctl(Of Button)(w, "btnFromModel").PerformClick()
                                          Else
                                              ' tbEH is read after the node pick was refused.
                                              seen.Add(Ctl(Of TextBox)(w, "tbEH").Text)
                                              w.Close()
                                          End If
                                      End Sub)
            ' shown is read when the selection dialog opens, so the same handler answers the
            ' domain list on the first showing and the node list later.
            user.On("SelectionDialog", Sub(d) Tick(DirectCast(d, SelectionDialog), If(shown = 1, 3, 6)))   ' wall 4; then node N7 at z = 9
            RunDialog(Prepared(host))
            user.Done()
            ' The first message is skipped. The two that follow must come in this order: the
            ' hinged question, then the refusal because no storey lies at that node's height.
            Assert.Equal({"Dieser Bereich ist gelenkig angeschlossen und trägt keine Erdbebenlast. Trotzdem hinzufügen?",
                          "Auf der Höhe dieses Knotens liegt kein Geschoss."}, user.Messages.Skip(1))
        End Using
        ' "Wand 1: " with nothing after the colon shows the wall kept no domain. "0" is the
        ' clamping level left unchanged, because z = 9 matches none of the storey levels 6, 3, 0
        ' and -3.
        Assert.Equal({"Wand 1: ", "0"}, seen)
    End Sub

    <Fact>
    Public Sub DesignNeedsEveryInput()
        Using host = OpenHost(), user As New User()
            Design(host, user, True, Sub(b)
                                         Seismic(b)
                                         ' rb_Ausschalten is not clicked, so the foundation part
                                         ' stays switched on with empty fields. btnGo must then
                                         ' stop before calculating, leaving bolCalculationDone
                                         ' False.
                                         Ctl(Of Button)(b, "btnGo").PerformClick()
                                         Assert.False(b.bolCalculationDone)
                                     End Sub)
            ' The foundation wall is to be designed (the default) but has no values.
            Assert.Equal("Bitte füllen Sie diese Felder aus:" & vbCrLf & "h UG" & vbCrLf & "lw UG" & vbCrLf & "bw UG" & vbCrLf & "Nd UG", user.Messages.Last())
        End Using
    End Sub

    ''' <summary>Critical values of the SLS combinations GZG (G + 0.3 E) and GZG 2 (G - 0.3 E) at the ground storey:
    ''' max M is GZG's 900, min V is GZG 2's -120 (with its M of -900); min N/M/V takes N, M and V each from its minimum.</summary>
    <Fact>
    Public Sub CriticalValues_OfTheChosenComponent()
        Dim seen As New List(Of String)
        ' GZG 2 uses the same load cases with E negated. G gives N = -1500 with no M or V, and E
        ' gives M 3000 and V 400. So GZG is (-1500, 900, 120) and GZG 2 is (-1500, -900, -120).
        Using host = OpenHost(Sub(d) d.LoadCombinations.Add(New CombinationData With {.Name = "GZG 2", .Type = AxisVM.ECombinationType.ctSLS1, .Factors = {1, -0.3}, .LoadCases = {1, 2}})),
              user As New User()
            Design(host, user, True, Sub(b)
                                         Dim type = Ctl(Of ComboBox)(b, "cb_LastTypeToRead"), item = Ctl(Of ComboBox)(b, "cb_Lastitem")
                                         ' Type index 2 is the SLS envelope. Item indices 3, 4 and
                                         ' 6 pick max M, min V and min N/M/V, whose texts head
                                         ' each entry of seen.
                                         type.SelectedIndex = 2
                                         For Each i In {3, 4, 6}
                                             item.SelectedIndex = i
                                             seen.Add(item.Text & ": " & Ctl(Of TextBox)(b, "tb_Nd").Text & " " & Ctl(Of TextBox)(b, "tb_Md").Text & " " & Ctl(Of TextBox)(b, "tb_Vd").Text)
                                         Next
                                     End Sub)
        End Using
        ' min N/M/V equals GZG 2's row only because GZG 2 holds the minimum of all three
        ' components at once. N is the same, -1500, in both combinations.
        Assert.Equal({"max M: -1,500.00 900.00 120.00", "min V: -1,500.00 -900.00 -120.00", "min N/M/V: -1,500.00 -900.00 -120.00"}, seen)
    End Sub

    <Fact>
    Public Sub BehaviourFactor4_NeedsDuctilityClassC()
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            Design(host, user, True, Sub(b)
                                         ' The message and the class change follow from setting
                                         ' the text alone. cbDukti is read on the next line and
                                         ' already shows C, without btnGo being pressed.
                                         Ctl(Of TextBox)(b, "tb_q").Text = "4"
                                         seen.Add(Ctl(Of ComboBox)(b, "cbDukti").Text)
                                     End Sub)
            Assert.Equal("Für q >= 4 ist die Duktilitätsklasse C erforderlich; sie wird gewählt.", user.Messages.Last())
        End Using
        Assert.Equal({"C"}, seen)
    End Sub

    <Fact>
    Public Sub ReportNeedsAWallThatIsDesigned()
        Using host = OpenHost(), user As New User()
            Design(host, user, True, Sub(b)
                                         Dim list = b.Owner
                                         ' No wall is ticked yet, which gives the first message.
                                         ' The tick then lets the second click pass the selection
                                         ' check, but btnGo was never pressed, so it stops at the
                                         ' design check.
                                         Ctl(Of Button)(list, "btn_Bericht").PerformClick()
                                         Ctl(Of DataGridView)(list, "dgWall").Rows(0).Cells("clCheck").Value = True
                                         Ctl(Of Button)(list, "btn_Bericht").PerformClick()
                                     End Sub)
            ' Only the last two messages are compared, so any earlier messages of the run do not
            ' matter.
            Assert.Equal({"Wählen Sie mindestens eine Wand für den Bericht.", "Keine der gewählten Wände ist bemessen."}, user.Messages.Skip(user.Messages.Count - 2))
        End Using
    End Sub

    <Fact>
    Public Sub LanguageOfTheModel_AndChosenInTheDialog()
        Dim seen As New List(Of String)
        ' Only the model's language is set to French. The title read first and the single licence
        ' message come out in French without any choice in the dialog.
        Using host = OpenHost(Sub(d) d.ProgramLanguage = AxisVM.ELanguage.lngFrench), user As New User()
            user.On("WallDefinition", Sub(w)
                                          seen.Add(w.Text)
                                          ' Choosing PTBR retranslates at once: the window title
                                          ' and the button text are read right after the choice,
                                          ' with no reopening.
                                          Ctl(Of ComboBox)(w, "cbSprache").SelectedItem = "PTBR"
                                          seen.Add(w.Text & " / " & Ctl(Of Button)(w, "btnWandErk").Text)
                                          w.Close()
                                      End Sub)
            RunDialog(Prepared(host))
            user.Done()
            ' Single requires exactly one message in the whole run.
            Assert.Equal("Aucune licence valable n'a été trouvée pour cette app." & vbCrLf & "L'app va se fermer.", user.Messages.Single())
        End Using
        Assert.Equal({"Dimensionnement de refends parasismiques", "Dimensionamento de paredes sísmicas / Carregar paredes do modelo"}, seen)
    End Sub

    ''' <summary>A model without SLS combination: the design goes on with its load combination, and the SLS envelope,
    ''' which has no combination, shows no forces (not those of the combination read before it).</summary>
    <Fact>
    Public Sub NoSlsCombination_TheDesignGoesOn_AndItsEnvelopeHasNoForces()
        Dim seen As New List(Of String)
        ' RemoveAt(0) drops the first combination, GZG, leaving Erdbeben as the only one.
        Using host = OpenHost(Sub(d) d.LoadCombinations.RemoveAt(0)), user As New User()
            Design(host, user, True, Sub(b)
                                         Dim type = Ctl(Of ComboBox)(b, "cb_LastTypeToRead"), item = Ctl(Of ComboBox)(b, "cb_Lastitem")
                                         ' Erdbeben is read first on purpose. If the empty
                                         ' envelope kept the previous values, max M would show
                                         ' -1,500 / 3,000 / 400 instead of zeros.
                                         For Each t In {1, 2}
                                             type.SelectedIndex = t
                                             item.SelectedIndex = If(t = 1, 0, 3)
                                             seen.Add(item.Text & ": " & Ctl(Of TextBox)(b, "tb_Nd").Text & " " & Ctl(Of TextBox)(b, "tb_Md").Text & " " & Ctl(Of TextBox)(b, "tb_Vd").Text)
                                         Next
                                     End Sub)
            ' A failing read of the missing combination would show up as a message starting with
            ' "Error". None may appear.
            Assert.DoesNotContain(user.Messages, Function(m) m.StartsWith("Error"))
        End Using
        Assert.Equal({"Erdbeben: -1,500.00 3,000.00 400.00", "max M: 0.00 0.00 0.00"}, seen)
    End Sub

    ''' <summary>The foundation wall under a wall with a small moment (Md 50 kNm, As = 35 mm²) gets the smallest bars, 2 ø10
    ''' (one per end), and its normal force of another load keeps its decimals; the storey labels of the moment chart
    ''' stay one per storey when the wall is designed again.</summary>
    <Fact>
    Public Sub FoundationWall_SmallMoment_AndDesignedTwice()
        Dim seen As New List(Of String)
        Using host = OpenHost(Sub(d)
                                  Dim forces = d.Results("SectionForces").Cast(Of JObject)()
                                  ' With G carrying no moment, Md at the ground storey becomes 50.
                                  ' As scales with Md: 2129·50/3000 ≈ 35 mm², below what the
                                  ' smallest bars give.
                                  forces.Single(Function(x) CInt(x("Domain")) = 1 AndAlso CInt(x("LoadCase")) = 2)("M") = 50
                                  ' The new N lands on the basement wall's load case G. It is read
                                  ' back only after the second design, once cb_Lastitem is set to
                                  ' index 0.
                                  forces.Single(Function(x) CInt(x("Domain")) = 6 AndAlso CInt(x("LoadCase")) = 1)("N") = -1800.4
                              End Sub), user As New User()
            user.On("SelectionDialog", Sub(d) Tick(DirectCast(d, SelectionDialog), 5))
            Design(host, user, True, Sub(b)
                                         Seismic(b)
                                         Ctl(Of RadioButton)(b, "rb_vonAxis").PerformClick()
                                         ' Count and diameter are read as proposed when the
                                         ' foundation part is switched on, before btnGo: 1 bar of
                                         ' ø10.
                                         seen.Add(Ctl(Of TextBox)(b, "tb_nrF").Text & " " & Ctl(Of TextBox)(b, "tb_drF").Text)
                                         Ctl(Of Button)(b, "btnGo").PerformClick()
                                         Ctl(Of ComboBox)(b, "cb_Lastitem").SelectedIndex = 0
                                         seen.Add(Ctl(Of TextBox)(b, "tb_NdUG").Text)
                                         ' The second btnGo repeats the design on the same form.
                                         ' The chart labels read after it must not have doubled to
                                         ' six.
                                         Ctl(Of Button)(b, "btnGo").PerformClick()
                                         seen.Add(String.Join(",", Ctl(Of DataVisualization.Charting.Chart)(b, "Chart1").ChartAreas(0).AxisY.CustomLabels.Select(Function(l) l.Text.Trim())))
                                     End Sub)
            Assert.DoesNotContain(user.Messages, Function(m) m.StartsWith("Error"))
        End Using
        Assert.Equal({"1 10", "-1,800.40", "2.OG,1.OG,EG"}, seen)
    End Sub

    ''' <summary>Elastic design: the edge zones' stirrup spacing, in mm like its column, above its limit Min(300, 15·ø, bw)
    ''' = 180 mm for ø12 edge bars fails its storey.</summary>
    <Fact>
    Public Sub ElasticDesign_StirrupSpacingAboveItsLimitFails()
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            Design(host, user, False, Sub(b)
                                          Dim g = Ctl(Of DataGridView)(b, "dgElastisch")
                                          Ctl(Of ComboBox)(b, "cb_LastTypeToRead").SelectedIndex = 1
                                          Ctl(Of ComboBox)(b, "cb_Lastitem").SelectedIndex = 1
                                          Ctl(Of RadioButton)(b, "rb_Ausschalten").PerformClick()
                                          ' Row 0 is 2.OG, the top storey, as in the elastic table
                                          ' order. 200 mm exceeds Min(300, 15·12, 300) = 180.
                                          g.Rows(0).Cells("clSBBew").Value = 200
                                          Ctl(Of Button)(b, "btnGo").PerformClick()
                                          ' The tooltip on the changed cell carries the reason.
                                          ' The grid reading shows the edge bars are ø12 and the
                                          ' spacing stayed 200 after btnGo.
                                          seen.Add(Row(g, 0, "clGeschoss", "clDRand", "clSBBew") & ": " & g.Rows(0).Cells("clSBBew").ToolTipText)
                                          seen.Add(Cells(b))
                                      End Sub)
        End Using
        ' Only the middle mark, the elastic storeys, turns to not_check. The other two stay grey,
        ' as without the change.
        Assert.Equal({"2.OG 12 200: Bügelabstand > 180 mm", "grey not_check grey"}, seen)
    End Sub

    ''' <summary>A model with one vibration mode (2.5 Hz): T1 is that mode's period.</summary>
    <Fact>
    Public Sub OneVibrationMode_GivesItsPeriod()
        Dim t1 = ""
        ' Only the first vibration result is changed, and its ModeShapes count is set to 1.
        Using host = OpenHost(Sub(d) d.Results("Vibration")(0)("ModeShapes") = 1), user As New User()
            Design(host, user, True, Sub(b) t1 = Ctl(Of TextBox)(b, "tb_T1").Text)
        End Using
        ' 1 / 2.5 Hz = 0.40 s, the same T1 as with several modes, where the mode with the largest
        ' εx was also at 2.5 Hz.
        Assert.Equal("0.40", t1)
    End Sub

    ''' <summary>Elastic design: a storey's web bar spacing of 250 mm is checked against 25·ø of its own web bars (ø12,
    ''' proposed for the storey), not of the plastic zone's web bars (here ø8).</summary>
    <Fact>
    Public Sub ElasticDesign_StoreySpacingLimitWithItsOwnBars()
        Dim seen = ""
        Using host = OpenHost(), user As New User()
            Design(host, user, False, Sub(b)
                                          Ctl(Of ComboBox)(b, "cb_LastTypeToRead").SelectedIndex = 1
                                          Ctl(Of ComboBox)(b, "cb_Lastitem").SelectedIndex = 1
                                          Ctl(Of RadioButton)(b, "rb_Ausschalten").PerformClick()
                                          ' tb_dw sets the plastic zone's web bars to ø8. Against
                                          ' those, 25·8 = 200 mm would fail the 250 mm spacing.
                                          Ctl(Of TextBox)(b, "tb_dw").Text = "8"
                                          ' Row 0, 2.OG, gets 250 mm. Its own ø12 bars allow 25·12
                                          ' = 300 mm, so the storey passes.
                                          Ctl(Of DataGridView)(b, "dgElastisch").Rows(0).Cells("clSInnen").Value = 250
                                          Ctl(Of Button)(b, "btnGo").PerformClick()
                                          seen = Cells(b)
                                      End Sub)
        End Using
        ' The marks equal those of the unchanged elastic design, so the 250 mm spacing did not
        ' fail the storeys.
        Assert.Equal("grey check grey", seen)
    End Sub
End Class
