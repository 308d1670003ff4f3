Imports System.IO
Imports AxisVM
Imports AxisVMHost
Imports Newtonsoft.Json.Linq
Imports Xunit

''' <summary>One test per job of the part, each started from the host's Plug-ins menu on the test model
''' (storeys z = 6 and 3 over a base at 0, a 20 m² slab on each, qz -5 and -10 kN/m² in load case G).
''' The stand-in refuses every licence, so the part runs as its demo version.</summary>
Public Class JobTests

    ''' <summary>
    ''' Run on the test model's two storeys (6 and 3 m), this test drives the form twice and
    ''' snapshots the storey list each time. The first pass records the model's storeys, then starts
    ''' the pick from model nodes. The second pass, after the node dialog, tries a typed fourth
    ''' height that the demo refuses. It then lifts the fixity height by 1 m. The node pick must
    ''' also leave no node selected in the model.
    ''' </summary>
    <Fact>
    Public Sub J1_StoreysFromModelNodesAndTypedHeights_DemoRefusesAFourth()
        ' seen gathers the storey list joined by spaces after each step, shown counts how often
        ' the form handler has run, and demoText keeps the text of the notice box for the final
        ' assertion.
        Dim seen As New List(Of String), shown = 0, demoText = ""
        ' The host and the scripted user are both disposed at the end of the block, before the
        ' collected snapshots are checked.
        Using host = OpenHost(), user As New User()
            ' The handler fires each time the form is shown; shown tells the first showing, before
            ' the node pick, from the later one.
            user.On("ErsatzKraftMaske", Sub(f)
                                            shown += 1
                                            If shown = 1 Then
                                                seen.Add(String.Join(" ", Ctl(Of ListBox)(f, "lbZ").Items.Cast(Of Object)))
                                                ' Clicking this button opens the node selection
                                                ' dialog handled below, so this pass returns at once
                                                ' and the rest runs on the next showing.
                                                Ctl(Of Button)(f, "btnVonModell").PerformClick()
                                                Return
                                            End If
                                            ' Second snapshot: 7.5 from the picked node joins 6
                                            ' and 3, listed from the highest down.
                                            seen.Add(String.Join(" ", Ctl(Of ListBox)(f, "lbZ").Items.Cast(Of Object)))
                                            Ctl(Of TextBox)(f, "tbAdd").Text = "9"
                                            ' Adding 9 would make a fourth storey, which the demo
                                            ' refuses: the list stays "7.5 6 3" and the notice box
                                            ' handler records the demo text.
                                            Ctl(Of Button)(f, "btnAddieren").PerformClick()
                                            seen.Add(String.Join(" ", Ctl(Of ListBox)(f, "lbZ").Items.Cast(Of Object)))
                                            ' A fixity height of 1 m lowers every listed height by
                                            ' 1: 7.5, 6, 3 become 6.5, 5, 2.
                                            Ctl(Of NumericUpDown)(f, "tbEinspannH").Value = 1
                                            seen.Add(String.Join(" ", Ctl(Of ListBox)(f, "lbZ").Items.Cast(Of Object)))
                                            Ctl(Of Button)(f, "btnAbbrechen").PerformClick()
                                        End Sub)
            ' Of the two checked nodes only the one at 7.5 adds a storey, because a node at 6
            ' matches an existing storey and is not listed twice.
            user.On("SelectionDialog", Sub(f)
                                           Dim d = DirectCast(f, SelectionDialog)
                                           d.List.SetItemChecked(8, True)      ' node "Dach", z 7.5
                                           d.List.SetItemChecked(4, True)      ' node N5, z 6: a storey already
                                           d.Ok.PerformClick()
                                       End Sub)
            ' The notice box raised by the refused fourth storey; its text is kept and its button
            ' closes it.
            user.On("fakemsgbox", Sub(f)
                                      demoText = Ctl(Of RichTextBox)(f, "RichTextBox1").Text
                                      Ctl(Of Button)(f, "Button1").PerformClick()
                                  End Sub)
            ' Run starts the part from its menu entry and must return 0, even though the form was
            ' cancelled.
            Assert.Equal(0, host.Run(MenuEntry(host)))
            user.Done()
            ' The node pick marks nodes as selected; the job must clear that selection again
            ' before it ends.
            Assert.All(host.App.Model.Data.Nodes, Sub(n) Assert.False(n.Selected))
        End Using
        ' Snapshots in order: model storeys, after the node pick, after the refused 9, after the 1
        ' m fixity.
        Assert.Equal({"6 3", "7.5 6 3", "7.5 6 3", "6.5 5 2"}, seen)
        Assert.StartsWith("Demoversion", demoText)
    End Sub

    ''' <summary>A model of 5 storeys: the demo keeps 4 and says so in the model's language.</summary>
    <Fact>
    Public Sub J1_DemoNoticeOfTheModelStoreysCap()
        ' Each notice shown is collected, so Single() below proves the cap is announced exactly
        ' once.
        Dim notices As New List(Of String)
        ' Two storeys at 12 and 9 m are put before the model's 6 and 3 m storeys, which gives the
        ' five storeys the demo has to cut down.
        Using host = OpenHost(Sub(d) d.Storeys.InsertRange(0, {New StoreyData With {.Name = "4. OG", .Z = 12}, New StoreyData With {.Name = "3. OG", .Z = 9}})),
              user As New User()
            user.On("fakemsgbox", Sub(f)
                                      notices.Add(Ctl(Of RichTextBox)(f, "RichTextBox1").Text)
                                      ' The notice is closed directly instead of by its button;
                                      ' either way the part continues to its form.
                                      f.Close()
                                  End Sub)
            user.On("ErsatzKraftMaske", Sub(f) Ctl(Of Button)(f, "btnAbbrechen").PerformClick())
            host.Run(MenuEntry(host))
            user.Done()
        End Using
        Assert.StartsWith("Demoversion", notices.Single())
    End Sub

    ''' <summary>With a fixity height of 1 m a typed height counts above it, like the listed ones: 5 is listed already, 3 is new.</summary>
    <Fact>
    Public Sub J1_TypedHeightsCountAboveTheFixity()
        ' One snapshot is taken after each typed height.
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            user.On("ErsatzKraftMaske", Sub(f)
                                            ' The fixity is set first, so the listed storeys
                                            ' already read 5 and 2 when the heights are typed.
                                            Ctl(Of NumericUpDown)(f, "tbEinspannH").Value = 1
                                            ' Typed 5 maps to 5 above the fixity, a duplicate of
                                            ' the listed 5, so the list keeps "5 2". Typed 3 is
                                            ' new and lands between 5 and 2.
                                            For Each z In {"5", "3"}
                                                Ctl(Of TextBox)(f, "tbAdd").Text = z
                                                Ctl(Of Button)(f, "btnAddieren").PerformClick()
                                                seen.Add(String.Join(" ", Ctl(Of ListBox)(f, "lbZ").Items.Cast(Of Object)))
                                            Next
                                            Ctl(Of Button)(f, "btnAbbrechen").PerformClick()
                                        End Sub)
            ' Any notice the part shows while the form runs is closed so the run can finish.
            user.On("fakemsgbox", Sub(f) f.Close())
            host.Run(MenuEntry(host))
            user.Done()
        End Using
        Assert.Equal({"5 2", "5 3 2"}, seen)
    End Sub

    ''' <summary>
    ''' Runs on the SIA defaults first, then switches to the EC code with a new agd, ground class
    ''' and importance class. It checks the derived spectrum parameters and the chart's peak. Typing
    ''' S by hand must then leave no ground class selected.
    ''' </summary>
    <Fact>
    Public Sub J2_SpectrumOfTheChosenCodeAndClasses()
        Dim seen As New List(Of Object)
        Using host = OpenHost(), user As New User()
            user.On("ErsatzKraftMaske", Sub(f)
                                            ' The spectrum chart whose Y axis maximum gives the
                                            ' plateau height: maximum divided by 1.1 recovers it,
                                            ' e.g. 0.1375 / 1.1 = 0.125.
                                            Dim chart = Ctl(Of DataVisualization.Charting.Chart)(f, "Chart1")
                                            ' The chart's Y axis ends 10 % above the highest point of the spectrum.
                                            seen.Add(Math.Round(chart.ChartAreas(0).AxisY.Maximum / 1.1, 4))
                                            ' agd first: the code and the importance class chosen after it still count.
                                            Ctl(Of TextBox)(f, "tbagd").Text = "1.6"
                                            ' Index 1 of the code box is EC type 1; agd was typed
                                            ' before this, so the new code must reuse it.
                                            Ctl(Of ComboBox)(f, "cbNorm").SelectedIndex = 1
                                            ' Index 2 of the ground classes is class C, which sets
                                            ' S 1.15, Tb 0.2, Tc 0.6 and Td 2 as asserted below.
                                            Ctl(Of ListBox)(f, "lbBGKlasse").SelectedIndex = 2
                                            ' Index 2 of the importance classes is III, giving γ
                                            ' 1.2. The list holds 4 classes under the EC code.
                                            Ctl(Of ListBox)(f, "lbBWKlasse").SelectedIndex = 2
                                            ' Item count, S, Tb, Tc, Td and γ are captured after
                                            ' all three choices so they reflect the combination,
                                            ' not any single step.
                                            seen.AddRange({Ctl(Of ListBox)(f, "lbBWKlasse").Items.Count, Ctl(Of TextBox)(f, "tbS").Text, Ctl(Of TextBox)(f, "tbTb").Text,
                                                           Ctl(Of TextBox)(f, "tbTc").Text, Ctl(Of TextBox)(f, "tbTd").Text, Ctl(Of TextBox)(f, "tbGamma").Text})
                                            ' New plateau 1.2 · 0.16 · 1.15 · 1.25 = 0.276, the
                                            ' agd of 1.6 entering as 0.16.
                                            seen.Add(Math.Round(chart.ChartAreas(0).AxisY.Maximum / 1.1, 4))
                                            ' A hand-typed S no longer belongs to any ground
                                            ' class, so the class list loses its selection (index
                                            ' -1).
                                            Ctl(Of TextBox)(f, "tbS").Text = "1.3"
                                            seen.Add(Ctl(Of ListBox)(f, "lbBGKlasse").SelectedIndex)
                                            Ctl(Of Button)(f, "btnAbbrechen").PerformClick()
                                        End Sub)
            host.Run(MenuEntry(host))
            user.Done()
        End Using
        ' SIA plateau 2.5 γ ag S / q = 0.125; EC type 1, class C, importance III: ag S 2.5 / q = 1.2 · 0.16 · 1.15 · 1.25.
        Assert.Equal(New Object() {0.125, 4, "1.15", "0.2", "0.6", "2", "1.2", 0.276, -1}, seen)
    End Sub

    ''' <summary>
    ''' Reads the fundamental period that each period option derives from the two-storey model, then
    ''' computes with the option 2√u. The resulting forces follow from T = 1.0 s.
    ''' </summary>
    <Fact>
    Public Sub J3_PeriodOptions_AndTheForcesFromTheChosenOne()
        ' One period text per option, in the order the tabs are visited.
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            ' Compute runs the form to its result table; prepare is applied to the form before the
            ' calculation starts.
            Dim table = Compute(host, user, prepare:=Sub(f)
                                                         ' The period options sit on the second main tab, so
                                                         ' it is brought to front before their controls are
                                                         ' used.
                                                         Ctl(Of TabControl)(f, "TabControl1").SelectedTab = Ctl(Of TabPage)(f, "TabPage2")
                                                         Dim tabs = Ctl(Of TabControl)(f, "TabControl2")
                                                         ' With the plateau option on, the user period box
                                                         ' shows Tb + Tc/2 = 0.15 + 0.40/2 = 0.350 for SIA
                                                         ' ground class A.
                                                         Ctl(Of CheckBox)(f, "cbTPlateau").Checked = True
                                                         seen.Add(Ctl(Of TextBox)(f, "tbTx_Benutzer").Text)
                                                         tabs.SelectedTab = Ctl(Of TabPage)(f, "TabPageSIA")
                                                         ' The first Ct entry gives 0.326 for H = 6: 6^0.75 ≈
                                                         ' 3.83, which matches Ct ≈ 0.085.
                                                         Ctl(Of ComboBox)(f, "lbCT").SelectedIndex = 0
                                                         seen.Add(Ctl(Of Label)(f, "lbTx1").Text)
                                                         tabs.SelectedTab = Ctl(Of TabPage)(f, "TabPageEmpFunk")
                                                         ' The empirical rule divides the storey count by 10:
                                                         ' 2 / 10 = 0.200.
                                                         seen.Add(Ctl(Of Label)(f, "lbTx3").Text)
                                                         tabs.SelectedTab = Ctl(Of TabPage)(f, "TabPageSIAAlt")
                                                         ' Displacements of 0.25 in both directions give T =
                                                         ' 2√0.25 = 1.000 s, the option in force when the tab
                                                         ' is left selected.
                                                         Ctl(Of TextBox)(f, "tbUx").Text = "0.25"
                                                         Ctl(Of TextBox)(f, "tbUy").Text = "0.25"
                                                         seen.Add(Ctl(Of Label)(f, "lbTx2").Text)
                                                     End Sub)
            ' T = 2√0.25 = 1.0 s lies past Tc: Sd = 2.5 γ ag S Tc / (q T) = 0.05, Fd = 15 kN.
            Assert.Equal({"Fd(2)|7.50 kN|7.50 kN", "Fd(1)|7.50 kN|7.50 kN"}, table)
        End Using
        ' Plateau Tb + Tc/2; SIA Ct·H^0.75 with H = 6; storeys / 10; 2√u.
        Assert.Equal({"0.350", "0.326", "0.200", "1.000"}, seen)
    End Sub

    ''' <summary>
    ''' When no vibration results exist, the part offers to compute them. The analysis form runs for
    ''' load case G, the model is saved, and the form then lists each mode with its X and Y
    ''' coefficient. Per direction it preselects the mode with the largest coefficient.
    ''' </summary>
    <Fact>
    Public Sub J4_VibrationAnalysis_FillsTheModesAndPicksTheDominantOnes()
        ' Each entry holds a combo box's items, then its selected text, or the two period labels.
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            OnVibrationTab(user, Sub(f)
                                     ' cbFall lists the vibration cases; cbMx and cbMy list the
                                     ' modes with their coefficients for X and Y.
                                     For Each name In {"cbFall", "cbMx", "cbMy"}
                                         Dim cb = Ctl(Of ComboBox)(f, name)
                                         seen.Add(name & ": " & String.Join(", ", cb.Items.Cast(Of Object)) & " / " & cb.Text)
                                     Next
                                     ' The labels show the periods of the dominant X and Y modes.
                                     seen.Add(Ctl(Of Label)(f, "lbTx4").Text & " " & Ctl(Of Label)(f, "lbTy4").Text)
                                     Ctl(Of Button)(f, "btnAbbrechen").PerformClick()
                                 End Sub)
            ' Opened after the user answers the compute prompt: the first case under the first
            ' group of the load tree (G) is chosen before OK.
            user.On("VibrationAnalysisForm", Sub(f)
                                                 Dim tree = Ctl(Of TreeView)(f, "twLoad")
                                                 Click(tree, tree.Nodes(0).Nodes(0))
                                                 Ctl(Of Button)(f, "btnOK").PerformClick()
                                             End Sub)
            host.Run(MenuEntry(host))
            user.Done()
            ' The analysis changed the model, so the part offers to save it first (Yes).
            Assert.Equal({"Es liegen keine Ergebnisse einer Eigenschwingungsberechnung vor. Soll sie jetzt berechnet werden?",
                          "Das Modell wurde geändert. Soll es jetzt gespeichert werden?"}, user.Messages)
            ' The first vibration entry in the model results, which the analysis marks computed
            ' with 9 mode shapes.
            Dim run = DirectCast(host.App.Model.Data.Results("Vibration")(0), JObject)
            Assert.Equal({True, 9}, {CObj(run.Value(Of Boolean)("Computed")), run.Value(Of Integer)("ModeShapes")})
        End Using
        Assert.Equal({"cbFall: G / G", "cbMx: M1 (0.120), M2 (0.550), M3 (0.300) / M2 (0.550)", "cbMy: M1 (0.600), M2 (0.050), M3 (0.200) / M1 (0.600)", "0.333 0.400"}, seen)
    End Sub

    ''' <summary>A German user types the eigenvector tolerance with a decimal comma: the analysis gets 1.5E-5.</summary>
    <Fact>
    Public Sub J4_VibrationToleranceTypedInTheUsersCulture()
        ' The culture is swapped for this thread only; the Finally block restores it so later
        ' tests parse numbers as before.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Using host = OpenHost(), user As New User()
                OnVibrationTab(user, Sub(f) Ctl(Of Button)(f, "btnAbbrechen").PerformClick())
                user.On("VibrationAnalysisForm", Sub(f)
                                                     Dim tree = Ctl(Of TreeView)(f, "twLoad")
                                                     Click(tree, tree.Nodes(0).Nodes(0))
                                                     ' Under de-DE the comma is the decimal separator, so
                                                     ' "0,000015" must be read as 1.5E-5, not as a number
                                                     ' without its comma.
                                                     Ctl(Of TextBox)(f, "tbEVK").Text = "0,000015"
                                                     ' Validating runs the box's own check, so the typed
                                                     ' value is taken up before OK reads it.
                                                     f.ValidateChildren()
                                                     Ctl(Of Button)(f, "btnOK").PerformClick()
                                                 End Sub)
                host.Run(MenuEntry(host))
                user.Done()
                ' Compared to 12 decimal places, which tells 1.5E-5 apart from any misread value.
                Assert.Equal(0.000015, host.App.Model.Data.Results("Vibration")(0).Value(Of Double)("EigenVectorConvergence"), 12)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ''' <summary>With the dominant modes chosen automatically, another vibration case picks its own: X mode 3; no Y
    ''' coefficient lies above 0, so Y keeps mode 1.</summary>
    <Fact>
    Public Sub J4_DominantModesFollowTheVibrationCase()
        ' Receives the selected X and Y mode texts after switching to the second vibration case.
        Dim seen = ""
        Using host = OpenHost(Sub(d)
                                  ' Load case Q becomes case 2, the one the added vibration result
                                  ' refers to.
                                  d.LoadCases.Add(New LoadCaseData With {.Name = "Q"})
                                  ' The existing result for G is marked computed, so the part
                                  ' shows the form instead of offering an analysis.
                                  d.Results("Vibration")(0)("Computed") = True
                                  ' For case 2, EpsX peaks at 0.7 in mode 3 while every EpsY is 0.
                                  CType(d.Results("Vibration"), JArray).Add(JObject.FromObject(New With {.LoadCase = 2, .Frequencies = {2.0, 4.0, 5.0}, .EpsX = {0.1, 0.2, 0.7}, .EpsY = {0.0, 0.0, 0.0}}))
                              End Sub), user As New User()
            user.On("ErsatzKraftMaske", Sub(f)
                                            ' Index 1 of the vibration case box is Q; the dominant
                                            ' modes must be picked anew from its coefficients.
                                            Ctl(Of ComboBox)(f, "cbFall").SelectedIndex = 1
                                            seen = Ctl(Of ComboBox)(f, "cbMx").Text & " / " & Ctl(Of ComboBox)(f, "cbMy").Text
                                            Ctl(Of Button)(f, "btnAbbrechen").PerformClick()
                                        End Sub)
            host.Run(MenuEntry(host))
            user.Done()
        End Using
        Assert.Equal("M3 (0.700) / M1 (0.000)", seen)
    End Sub

    ''' <summary>Masses above a height with the height box left empty: the part asks for a number and the dialog stays
    ''' open; with 2 typed the analysis runs.</summary>
    <Fact>
    Public Sub J4_VibrationHeightLeftEmptyIsAskedFor()
        ' Keeps whether the analysis form was still shown after the first OK with an empty height.
        Dim open = False
        Using host = OpenHost(), user As New User()
            OnVibrationTab(user, Sub(f) Ctl(Of Button)(f, "btnAbbrechen").PerformClick())
            user.On("VibrationAnalysisForm", Sub(f)
                                                 Dim tree = Ctl(Of TreeView)(f, "twLoad")
                                                 Click(tree, tree.Nodes(0).Nodes(0))
                                                 ' This option masses only above a height, which
                                                 ' makes the height box required.
                                                 Ctl(Of RadioButton)(f, "rbUberZ").Checked = True
                                                 Ctl(Of TextBox)(f, "tbZ").Text = ""
                                                 Ctl(Of Button)(f, "btnOK").PerformClick()
                                                 ' Read right after the refused OK: the form must
                                                 ' still be visible for the second try.
                                                 open = f.Visible
                                                 Ctl(Of TextBox)(f, "tbZ").Text = "2"
                                                 Ctl(Of Button)(f, "btnOK").PerformClick()
                                             End Sub)
            host.Run(MenuEntry(host))
            user.Done()
            ' Message 0 is the compute prompt, so the request for a number comes second.
            Assert.Equal("Bitte eine Zahl eingeben.", user.Messages(1))
            Assert.True(open)
            Assert.True(host.App.Model.Data.Results("Vibration")(0).Value(Of Boolean)("Computed"))
        End Using
    End Sub

    ''' <summary>A group of the load case tree clicked after the case (as when the group is opened) chooses no case: G is analysed.</summary>
    <Fact>
    Public Sub J4_GroupClickedAfterTheCaseKeepsTheCase()
        ' The load tree is clicked twice: first the case, then a group, mirroring a user who opens
        ' the group afterwards.
        Using host = OpenHost(), user As New User()
            OnVibrationTab(user, Sub(f) Ctl(Of Button)(f, "btnAbbrechen").PerformClick())
            user.On("VibrationAnalysisForm", Sub(f)
                                                 Dim tree = Ctl(Of TreeView)(f, "twLoad")
                                                 Click(tree, tree.Nodes(0).Nodes(0))
                                                 ' Clicking a group node does not replace the chosen
                                                 ' case, so the analysis still runs for G.
                                                 Click(tree, tree.Nodes(1))
                                                 Ctl(Of Button)(f, "btnOK").PerformClick()
                                             End Sub)
            host.Run(MenuEntry(host))
            user.Done()
            Assert.True(host.App.Model.Data.Results("Vibration")(0).Value(Of Boolean)("Computed"))
        End Using
    End Sub

    ''' <summary>Worked example: SIA 261, ground class A, importance class I, agd 1.0, q 2, T 0.3 s: Sd = 0.125,
    ''' W = 100 + 200 kN, Fd = 37.5 kN, 18.75 kN per storey, qx = qy = 0.9375 kN/m² on each slab.</summary>
    <Fact>
    Public Sub J5_ComputesTheEquivalentForcesAndAppliesThemToTheSlabs()
        ' The two storeys carry 200 kN at 3 m and 100 kN at 6 m, so z · W is 600 for both. Fd =
        ' 0.125 · 300 = 37.5 kN therefore splits equally: 18.75 kN each.
        Using host = OpenHost(), user As New User()
            Dim table = Compute(host, user)
            Assert.Equal({"Fd(2)|18.75 kN|18.75 kN", "Fd(1)|18.75 kN|18.75 kN"}, table)
            Dim d = host.App.Model.Data
            Assert.Equal({"G", "ERSX", "ERSY"}, d.LoadCases.Select(Function(c) c.Name))
            ' Each slab of 20 m² gets 18.75 / 20 = 0.9375 kN/m² in x for ERSX; the three values
            ' are the x, y and z components.
            Assert.Equal({"DomainConstant 2: 0.9375 0 0", "DomainConstant 1: 0.9375 0 0"}, LoadsOf(host, "ERSX"))
            Assert.Equal({"DomainConstant 2: 0 0.9375 0", "DomainConstant 1: 0 0.9375 0"}, LoadsOf(host, "ERSY"))
            ' Factors run over G, ERSX, ERSY: each combination takes G at 1 and one seismic case
            ' at +1 or -1.
            Assert.Equal({"ERSX+ 1 1 0", "ERSX- 1 -1 0", "ERSY+ 1 0 1", "ERSY- 1 0 -1"},
                         d.LoadCombinations.Select(Function(k) k.Name & " " & String.Join(" ", k.Factors)))
            ' Every combination the part creates is of the seismic ultimate limit state type.
            Assert.All(d.LoadCombinations, Sub(k) Assert.Equal(ECombinationType.ctULSSeismic, k.Type))
            ' The only message of the run is the closing report, which names the created cases and
            ' combinations.
            Assert.Equal("Die Ersatzkräfte wurden berechnet und als Flächenlasten auf die Decken aufgebracht." & vbCrLf & vbCrLf &
                         "Lastfälle: ERSX, ERSY. Kombinationen: ERSX+, ERSX-, ERSY+, ERSY-.", user.Messages.Single())
        End Using
    End Sub

    <Fact>
    Public Sub J6_ForceTableSavedAsTextFile()
        ' A fresh folder named from a new GUID, so earlier runs leave nothing the test could read
        ' by mistake.
        Dim folder = Path.Combine(Path.GetTempPath(), "ers-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            Using host = OpenHost(), user As New User()
                user.On("DialogForm", Sub(f)
                                          ' The user picks the folder: the dialog (the form's owner) takes it as its path.
                                          Dim dialog = CType(f.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), FolderBrowserDialog)
                                          dialog.SelectedPath = folder
                                          ' Confirms the folder through the form's OK button.
                                          f.Controls.OfType(Of Button)().Single(Function(b) b.Text = "OK").PerformClick()
                                      End Sub)
                ' EC type 2 chosen on this SIA model: the header names it.
                Compute(host, user, prepare:=Sub(f) Ctl(Of ComboBox)(f, "cbNorm").SelectedIndex = 2, atTable:=Sub(f)
                                                 ' The file is written before the part tries to open
                                                 ' it, so a failure to open does not undo the save.
                                                 Try
                                                     Ctl(Of Button)(f, "btnSavetoTXT").PerformClick()
                                                 Catch ex As ComponentModel.Win32Exception
                                                     ' Opening the file needs the desktop's file opener, which this machine lacks.
                                                 End Try
                                             End Sub)
            End Using
            ' Read as UTF-8 because the file name and its text hold umlauts.
            Dim lines = File.ReadAllLines(Path.Combine(folder, "Ersatzkräfte.txt"), Text.Encoding.UTF8)
            ' The first ten lines: the header with the chosen code, the force table per storey and
            ' direction, and the storey heights.
            Assert.Equal({vbTab & "Ersatzkraftverfahren (EC 8 Spektrum Typ 2) ", "", vbTab & "x-Richtung | y-Richtung", vbTab & "-----------------------",
                          "Fd(2) = 12.50 kN  | 12.50 kN", "Fd(1) = 12.50 kN  | 12.50 kN", vbTab & "Parameter", vbTab & "-----------------------",
                          vbTab & "Geschoss 2 = 6m", vbTab & "Geschoss 1 = 3m"}, lines.Take(10))
            ' The period used appears among the parameter lines further down.
            Assert.Contains(vbTab & "Tx = 0.30", lines)
        Finally
            ' Removes the folder and its file even when an assertion failed.
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a wall and picks importance class II with γf 1.2. Fd becomes 0.125 · 1.2 · 300 = 45 kN,
    ''' again split equally into 22.5 kN per storey since z · W is 600 on both. With the report
    ''' option on, the calculation ends in a Word report written from the template.
    ''' </summary>
    <Fact>
    Public Sub J7_WordReportFromTheTemplate()
        ' The report text and the spectrum picture are written into the temp folder under these
        ' fixed names.
        Dim report = Path.Combine(Path.GetTempPath(), "tempDOC.txt"), spectrum = Path.Combine(Path.GetTempPath(), "spektrum.jpeg")
        ' Both files are removed first, so finding them afterwards shows this run wrote them.
        File.Delete(report)
        File.Delete(spectrum)
        ' One wall (y = 0, z 3 to 6) beside the slabs; importance class II (γf 1.2 for SIA).
        Using host = OpenHost(Sub(d)
                                  ' Two lines closing the wall outline between existing nodes.
                                  d.Lines.AddRange({New LineData With {.Node1 = 2, .Node2 = 6}, New LineData With {.Node1 = 5, .Node2 = 1}})
                                  ' The wall domain, 0.2 m thick in material 1, which the report
                                  ' lists as 20 cm reinforced concrete walls.
                                  d.Domains.Add(New DomainData With {.Lines = {1, 9, 5, 10}, .Extra = New Dictionary(Of String, JToken) From {{"Thickness", 0.2}, {"Material", 1}}})
                              End Sub), user As New User()
            ' With the report chosen, Compute returns no table rows, yet the load cases are still
            ' created.
            Assert.Empty(Compute(host, user, prepare:=Sub(f)
                                                          Ctl(Of RadioButton)(f, "rbBericht").Checked = True
                                                          ' Index 1 of the importance classes is II, giving
                                                          ' the γf 1.2 used in the forces.
                                                          Ctl(Of ListBox)(f, "lbBWKlasse").SelectedIndex = 1
                                                      End Sub))
            Assert.Equal({"Die Ersatzkräfte wurden berechnet und als Flächenlasten auf die Decken aufgebracht." & vbCrLf & vbCrLf &
                          "Lastfälle: ERSX, ERSY. Kombinationen: ERSX+, ERSX-, ERSY+, ERSY-."}, user.Messages)
            Assert.Equal({"G", "ERSX", "ERSY"}, host.App.Model.Data.LoadCases.Select(Function(c) c.Name))
        End Using
        ' Every fragment below must appear somewhere in the report text.
        Dim text = File.ReadAllText(report)
        ' No storey lies below the base (EG, the lowest).
        For Each part In {"Verfahren: Ersatzkraftverfahren   Norm: SIA 261", "Bauwerksklasse: II", "Anzahl Geschosse: 2   Geschosshöhe: 3.00 m   Gebäudehöhe: 6.00 m",
                          "Anzahl Untergeschosse: 0   Länge: 5.00m   Breite: 4.00m", "Einspannhorizont: Einspannung im Geschoss EG", "Stahlbetonwände 20cm", "Decken: Stahlbetondecken 20cm",
                          "Erdbebenzone: Z2   agd: 1.0   γf: 1.2   Baugrundklasse: A   q: 2.0", "S: 1.00   TB: 0.15   TC: 0.40   TD: 2.00",
                          "Grundschwingzeit (Benutzerdefiniert): Tx = 0.30   Ty = 0.30", "Summe der Lasten: 300   Fd,x = 45   Fd,y = 45",
                          "Eigenlasten | G | Ständig | 1.00", "C30/37", "1 | Geschoss 01 | 3 | 200.00 | 22.50 | 22.50", "2 | Geschoss 02 | 6 | 100.00 | 22.50 | 22.50",
                          "Torsion: Es sind keine Erdbebengeschosse definiert"}
            Assert.Contains(part, text)
        Next
        ' The spectrum enters the report as a picture taken from the temp folder.
        Assert.Contains("Spektrum: [picture " & Path.GetTempPath(), text)
        Assert.True(File.Exists(spectrum))
    End Sub

    ''' <summary>Slabs of a material of type Other: the report is written all the same.</summary>
    <Fact>
    Public Sub J7_WordReportForSlabsOfAnOtherMaterial()
        ' The slab material's type is changed to Other; the report step must still finish and give
        ' the usual closing message.
        Using host = OpenHost(Sub(d) d.Materials(0).Extra("Type") = "mtOther"), user As New User()
            Assert.Empty(Compute(host, user, prepare:=Sub(f) Ctl(Of RadioButton)(f, "rbBericht").Checked = True))
            Assert.Equal({"Die Ersatzkräfte wurden berechnet und als Flächenlasten auf die Decken aufgebracht." & vbCrLf & vbCrLf &
                          "Lastfälle: ERSX, ERSY. Kombinationen: ERSX+, ERSX-, ERSY+, ERSY-."}, user.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' The model already holds load cases ERSX and ERSY, combination ERSX+, an unrelated
    ''' combination Q and a load in case 2. Answering Yes to the prompts deletes only what an
    ''' earlier run made, even though the form is then cancelled.
    ''' </summary>
    <Fact>
    Public Sub J8_CasesAndCombinationsOfAnEarlierRunAreDeletedOnYes()
        Using host = OpenHost(Sub(d)
                                  d.LoadCases.Add(New LoadCaseData With {.Name = "ERSX"})
                                  d.LoadCases.Add(New LoadCaseData With {.Name = "ERSY"})
                                  d.LoadCombinations.Add(New CombinationData With {.Name = "ERSX+", .Factors = {1}, .LoadCases = {1}})
                                  ' Q refers only to case 1 and is not named like a seismic
                                  ' combination, so it must survive the deletion.
                                  d.LoadCombinations.Add(New CombinationData With {.Name = "Q", .Factors = {1.5}, .LoadCases = {1}})
                                  ' A load in case 2 (ERSX) goes with its case, leaving just the
                                  ' two slab loads of G.
                                  d.Loads.Add(New LoadData With {.LoadCase = 2, .Type = "DomainConstant", .Id = 1, .Values = {1, 0, 0}})
                              End Sub), user As New User()
            user.On("ErsatzKraftMaske", Sub(f) Ctl(Of Button)(f, "btnAbbrechen").PerformClick())
            host.Run(MenuEntry(host))
            Dim d = host.App.Model.Data
            Assert.Equal({"G"}, d.LoadCases.Select(Function(c) c.Name))
            Assert.Equal({"Q"}, d.LoadCombinations.Select(Function(c) c.Name))
            Assert.Equal({"DomainConstant 2 case 1", "DomainConstant 1 case 1"}, d.Loads.Select(Function(l) l.Type & " " & l.Id & " case " & l.LoadCase))
            ' One prompt for the cases, one for the combinations, one offering to save the changed
            ' model.
            Assert.Equal(3, user.Messages.Count)
            Assert.StartsWith("Das Modell enthält bereits die Lastfälle ERSX/ERSY.", user.Messages(0))
            Assert.StartsWith("Das Modell enthält bereits die Kombinationen", user.Messages(1))
            ' The deletions changed the model, so the part offers to save it.
            Assert.Equal("Das Modell wurde geändert. Soll es jetzt gespeichert werden?", user.Messages(2))
        End Using
    End Sub

    ''' <summary>
    ''' The model's JSON before the run must equal its JSON after a cancel, even though the form was
    ''' changed first.
    ''' </summary>
    <Fact>
    Public Sub J9_CancelLeavesTheModelAsItWas()
        Using host = OpenHost(), user As New User()
            Dim before = host.App.Model.Data.ToJson()
            user.On("ErsatzKraftMaske", Sub(f)
                                            ' Checking G in the form's load case tree is a change
                                            ' that must not reach the model on cancel.
                                            Check(Ctl(Of TreeView)(f, "tvSLastfaelle"), "G")
                                            Ctl(Of Button)(f, "btnAbbrechen").PerformClick()
                                        End Sub)
            Assert.Equal(0, host.Run(MenuEntry(host)))
            user.Done()
            Assert.Equal(before, host.App.Model.Data.ToJson())
            ' Cancel must also close the form, not just hide it.
            Assert.Empty(Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "ErsatzKraftMaske" AndAlso f.Visible))
        End Using
    End Sub

    ''' <summary>
    ''' Switches the form to French, then reads its translated texts. It opens the info window and
    ''' the support link, then closes the background form and the main form by hand. The support
    ''' link is started through cmd, whose command line is logged.
    ''' </summary>
    <Fact>
    Public Sub J10_LanguageInfoAndSupport()
        ' The file in which the shell calls are recorded; the check waits for it at the end.
        Dim log = ShellLog()
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            user.On("ErsatzKraftMaske", Sub(f)
                                            ' Index 1 of the language box is French; the choice is
                                            ' written back to the model's program language.
                                            Ctl(Of ComboBox)(f, "cbSprache").SelectedIndex = 1
                                            seen.AddRange({f.Text, Ctl(Of TabPage)(f, "TabPage1").Text, Ctl(Of Button)(f, "btnAbbrechen").Text,
                                                           CStr(Ctl(Of RadioButton)(f, "rbBericht").Enabled)})
                                            ' Support starts the link through the shell, which is
                                            ' what the log records.
                                            Ctl(Of Button)(f, "btnSupport").PerformClick()
                                            Ctl(Of Button)(f, "btnInfo").PerformClick()
                                        End Sub)
            user.On("AppInfoForm", Sub(f)
                                       seen.AddRange({Ctl(Of Label)(f, "lblAppName").Text, CStr(Ctl(Of Label)(f, "lblDemo").Visible)})
                                       f.Close()
                                       ' The info window's backdrop form has to be closed as well,
                                       ' or it would stay open after the test.
                                       Dim background = Application.OpenForms.Cast(Of Form)().Single(Function(x) x.GetType().Name = "frmBackground")
                                       background.Close()
                                       Application.OpenForms.Cast(Of Form)().Single(Function(x) x.GetType().Name = "ErsatzKraftMaske").Close()
                                   End Sub)
            host.Run(MenuEntry(host))
            user.Done()
            Assert.Equal(ELanguage.lngFrench, host.App.Model.Data.ProgramLanguage)
        End Using
        Assert.Equal({"Méthode des forces de remplacement DEMOVERSION", "Paramètres du modèle", "Annuler", "True",
                      "Méthode des forces de remplacement", "True"}, seen)
        ' The shell call may land in the log after the run has ended, so the log is polled every
        ' 50 ms for up to 5 seconds.
        Dim sw = Stopwatch.StartNew()
        While Not (File.Exists(log) AndAlso File.ReadAllText(log).Contains("cmd /c start")) AndAlso sw.ElapsedMilliseconds < 5000
            Threading.Thread.Sleep(50)
        End While
        ' The logged command must hold the support link the resource manager gives.
        Assert.Contains("cmd /c start " & Welravik.Apps.Core.AppsResourceManager.GetSupportLink(), File.ReadAllText(log))
    End Sub

End Class
