Imports AxisVM
Imports AxisVMHost
Imports Newtonsoft.Json.Linq
Imports Xunit

''' <summary>The rules and error paths the jobs rest on (Data/slab.json, see JobTests).</summary>
Public Class RuleTests

    ''' <summary>A mesh row is refused when its diameter or its spacing is not valid, and when it is in the list already; a
    ''' valid one passes.</summary>
    <Fact>
    Public Sub MeshRows_AreValidated()
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            user.On("frmMain", Sub(m)
                                   Dim f = DirectCast(m, ABV.frmMain), g = Ctl(Of DataGridView)(m, "GridReinfParams")
                                   ShowMeshes(m, "rbDifferentEach")
                                   For Each row In {(12, 150), (0, 150), (12, 0), (12, 150)}
                                       AddMesh(f, row.Item1, row.Item2)
                                       Dim e As New DataGridViewCellCancelEventArgs(0, g.RowCount - 1)
                                       f.GridReinfParams_RowValidating(g, e)
                                       seen.Add(e.Cancel & " " & g.Rows(g.RowCount - 1).ErrorText)
                                   Next
                                   m.Close()
                               End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
        End Using
        Assert.Equal({"False ", "True Diameter and spacing are not valid.", "True Diameter and spacing are not valid.", "True This reinforcement is already in the list."}, seen)
    End Sub

    ''' <summary>Selecting no slab, or a slab without reinforcement parameters, gives its message and the form as it was.</summary>
    <Fact>
    Public Sub SelectionWithoutSlabOrParameters_IsRefused()
        Using host = OpenHost(Sub(d) d.Domains(0).Extra.Remove("Reinforcement")), user As New User()
            Dim shown = 0
            user.On("frmMain", Sub(m)
                                   shown += 1
                                   If shown < 3 Then Ctl(Of Button)(m, "Button1").PerformClick() Else m.Close()
                               End Sub)
            user.On("SelectionDialog", Sub(d) If shown = 1 Then Tick(d) Else Tick(d, 0))
            RunDialog(Prepared(host, user))
            user.Done()
            Assert.Equal({"No slab is selected.", "A selected slab has no reinforcement parameters."}, user.Messages)
        End Using
    End Sub

    ''' <summary>Generating without meshes in the list gives its message and leaves the form usable.</summary>
    <Fact>
    Public Sub GenerateWithoutMeshes_Refused()
        Dim enabled = ""
        Using host = OpenHost(), user As New User()
            user.Answer = Function(t) If(t.StartsWith("Delete all"), "No", Nothing)
            AfterSelection(user, Sub(m)
                                     Ctl(Of Button)(m, "BtnSet").PerformClick()
                                     enabled = Ctl(Of Button)(m, "Button1").Enabled & " " & Ctl(Of Button)(m, "BtnSet").Enabled & " " & Ctl(Of Button)(m, "btnCancel").Enabled
                                     m.Close()
                                 End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
            Assert.Equal("No reinforcement is defined in the list.", user.Messages.Last())
            Assert.Empty(host.App.Model.Data.ActualReinforcement)
        End Using
        Assert.Equal("True True False", enabled)
    End Sub

    ''' <summary>Loading a file that is no mesh list (debug builds) gives its message and leaves the list as it was.</summary>
    <Fact>
    Public Sub LoadingAFileThatIsNoMeshList_IsRefused()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "abv-list-" & Guid.NewGuid().ToString("N") & ".xml")
        IO.File.WriteAllText(file, "Ø10/200")
        Dim rows = ""
        Using host = OpenHost(), user As New User()
            user.On("frmMain", Sub(m)
                                   ShowMeshes(m, "rbDifferentEach")
                                   AddMesh(DirectCast(m, ABV.frmMain), 10, 200)
                                   Ctl(Of Button)(m, "btnLoadBew").PerformClick()
                                   rows = String.Join(" ", Ctl(Of DataGridView)(m, "GridReinfParams").Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value & "/" & r.Cells(1).Value))
                                   m.Close()
                               End Sub)
            user.On("DialogForm", Sub(d)
                                      d.Controls.OfType(Of ComboBox)().Single(Function(c) c.Text = "" AndAlso c.GetType() Is GetType(ComboBox)).Text = file
                                      d.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Open").PerformClick()
                                  End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
            Assert.Equal({"error opening xml"}, user.Messages)
        End Using
        IO.File.Delete(file)
        Assert.Equal("10/200", rows)
    End Sub

    ''' <summary>
    ''' Base reinforcement Ø10/200 (3.93 cm2/m) for all layers goes on the domain; zones only where it is not enough: x top in
    ''' the middle (5 - 3.93 = 1.07 cm2/m: Ø10/200), 2 m stretched to 3 m along x; no zone elsewhere. Steel: 4 · 3.93e-4 · 16
    ''' · 7850 + 3.93e-4 · 6 · 7850 = 216 kg.
    ''' </summary>
    <Fact>
    Public Sub BaseReinforcement_ZonesOnlyWhereItIsNotEnough()
        Using host = OpenHost(), user As New User()
            user.Answer = Function(t) If(t.StartsWith("Delete all"), "No", Nothing)
            AfterSelection(user, Sub(m)
                                     Ctl(Of RadioButton)(m, "rbCase").Checked = True
                                     ShowMeshes(m, "rbSameforAll")
                                     AddMesh(DirectCast(m, ABV.frmMain), 10, 200)
                                     AddMesh(DirectCast(m, ABV.frmMain), 12, 150)
                                     Ctl(Of RadioButton)(m, "rbBaseAdditional").Checked = True
                                     Ctl(Of NumericUpDown)(m, "nudDAll").Value = 10
                                     Ctl(Of NumericUpDown)(m, "nudSAll").Value = 200
                                     Ctl(Of Button)(m, "BtnSet").PerformClick()
                                     m.Close()
                                 End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
            Assert.StartsWith("Reinforcement generated." & vbLf & "Steel: 216 kg", user.Messages.Last())
            Dim r = host.App.Model.Data.ActualReinforcement
            Dim base = r.Single(Function(x) x.Domain = 1)
            Assert.Equal("Ø10/200 cover 25 | Ø10/200 cover 30 | Ø10/200 cover 31 | Ø10/200 cover 36", String.Join(" | ", {base.XBottom, base.XTop, base.YBottom, base.YTop}.Select(Function(x) x.ToString())))
            Assert.Equal({"Ø10/200 cover 30: 6"}, r.Where(Function(x) x.Polygon IsNot Nothing).Select(Function(x) x.XTop.ToString() & ": " & Area(x)))
        End Using
    End Sub

    ''' <summary>
    ''' A column (nodal support at (2, 2)) with column zones 0.4 m wide: the grid gets the zone's edges, a section "S 0" along
    ''' x through the column is added, and the nodes within 0.2 m of the column take its section's values: 9 cm2/m x top (at
    ''' (1.8, 2)), more than the largest mesh gives, so that cell is drawn on the problem layer.
    ''' </summary>
    <Fact>
    Public Sub Column_TakesItsSectionsValues()
        Dim hot = JObject.Parse("{""X"": [1.75, 1.85], ""Y"": [1.95, 2.05], ""Astx"": 9e-4}")
        Using host = OpenHost(Sub(d)
                                  d.NodalSupports.Add(New NodalSupportData With {.Name = "Column", .Node = 13})
                                  CType(d.Results("LinearStatic")(0)("As")("Zones"), JArray).Add(hot)
                              End Sub), user As New User()
            user.Answer = Function(t) If(t.StartsWith("Delete all"), "No", Nothing)
            AfterSelection(user, Sub(m)
                                     Ctl(Of RadioButton)(m, "rbCase").Checked = True
                                     ShowMeshes(m, "rbDifferentEach")
                                     AddMesh(DirectCast(m, ABV.frmMain), 10, 200)
                                     AddMesh(DirectCast(m, ABV.frmMain), 12, 150)
                                     Ctl(Of CheckBox)(m, "cbBs").Checked = True
                                     Ctl(Of NumericUpDown)(m, "nudBs").Value = 0.4D
                                     Ctl(Of Button)(m, "BtnSet").PerformClick()
                                     m.Close()
                                 End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
            Assert.Contains("Areas without enough reinforcement are drawn on the problem layers.", user.Messages)
            Dim d = host.App.Model.Data
            Assert.Equal({"S 0"}, d.Sections.Select(Function(x) x.Name))
            Dim problem = d.Layers.Single(Function(l) l.Name = "x top").Shapes.Single()
            Assert.Equal("1.8 1.8|1.8 2.2|2.2 2.2|2.2 1.8", String.Join("|", problem.Lines.Select(Function(l) l(0) & " " & l(1))))
        End Using
    End Sub

    ''' <summary>Covers from the value (30 mm): each face's main (x) layer at the cover, its crossing layer one bar of that face
    ''' deeper: top Ø16/150 only (30, 46), bottom Ø10/200 only (30, 40).</summary>
    <Fact>
    Public Sub CoverValue_EachFaceOffsetByItsOwnBars()
        Using host = OpenHost(), user As New User()
            user.Answer = Function(t) If(t.StartsWith("Delete all"), "No", Nothing)
            AfterSelection(user, Sub(m)
                                     Dim g = Ctl(Of DataGridView)(m, "GridReinfParams")
                                     Ctl(Of RadioButton)(m, "rbCase").Checked = True
                                     ShowMeshes(m, "rbDifferentEach")
                                     AddMesh(DirectCast(m, ABV.frmMain), 16, 150)
                                     g.Rows(g.RowCount - 1).Cells("ColumnOptionXBottom").Value = False
                                     g.Rows(g.RowCount - 1).Cells("ColumnOptionYBottom").Value = False
                                     AddMesh(DirectCast(m, ABV.frmMain), 10, 200)
                                     g.Rows(g.RowCount - 1).Cells("ColumnOptionXTop").Value = False
                                     g.Rows(g.RowCount - 1).Cells("ColumnOptionYTop").Value = False
                                     Ctl(Of RadioButton)(m, "rbCoverValue").Checked = True
                                     Ctl(Of NumericUpDown)(m, "NudCover").Value = 30
                                     Ctl(Of Button)(m, "BtnSet").PerformClick()
                                     m.Close()
                                 End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
            Dim r = host.App.Model.Data.ActualReinforcement
            Assert.Equal({"Ø16/150 cover 30: 16", "Ø16/150 cover 46: 16", "Ø10/200 cover 30: 16", "Ø10/200 cover 40: 16"},
                         {Layer(r, Function(x) x.XTop), Layer(r, Function(x) x.YTop), Layer(r, Function(x) x.XBottom), Layer(r, Function(x) x.YBottom)})
        End Using
    End Sub

    ''' <summary>A second run replaces the first one's reinforcement, draws its problem layers anew (the first run's outlines
    ''' go, also on the last of them) and reports problems only when it has some.</summary>
    <Fact>
    Public Sub SecondRun_ReplacesTheFirst()
        Dim shapes As New List(Of String), run = 0
        Using host = OpenHost(), user As New User()
            user.Answer = Function(t) If(t.StartsWith("Delete all"), "No", Nothing)
            AfterSelection(user, Sub(m)
                                     Ctl(Of RadioButton)(m, "rbCase").Checked = True
                                     ShowMeshes(m, "rbDifferentEach")
                                     AddMesh(DirectCast(m, ABV.frmMain), 6, 500)
                                     Ctl(Of Button)(m, "BtnSet").PerformClick()
                                     shapes.Add(String.Join(" ", host.App.Model.Data.Layers.Select(Function(l) l.Name & ":" & l.Shapes.Count)))
                                     run = user.Messages.Count
                                     Ctl(Of Button)(m, "btnClearAll").PerformClick()
                                     AddMesh(DirectCast(m, ABV.frmMain), 10, 200)
                                     AddMesh(DirectCast(m, ABV.frmMain), 12, 150)
                                     Ctl(Of Button)(m, "BtnSet").PerformClick()
                                     shapes.Add(String.Join(" ", host.App.Model.Data.Layers.Select(Function(l) l.Name & ":" & l.Shapes.Count)))
                                     m.Close()
                                 End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
            Assert.Contains("Areas without enough reinforcement are drawn on the problem layers.", user.Messages.Take(run))
            Assert.DoesNotContain("Areas without enough reinforcement are drawn on the problem layers.", user.Messages.Skip(run))
            Assert.Equal(6, host.App.Model.Data.ActualReinforcement.Count)
        End Using
        Assert.Equal({"x top:1 x bottom:1 y top:1 y bottom:1", "x top:0 x bottom:0 y top:0 y bottom:0"}, shapes)
    End Sub

    ''' <summary>A run cancelled while its grid is made, then run again: the second run still takes the demand of a node that
    ''' the first had claimed for its cell (LC1's 5 cm2/m x top only at (0.5, 0.5), inside the first cell), so x top gets
    ''' Ø12/150 there.</summary>
    <Fact>
    Public Sub RunAfterACancel_TakesEveryNode()
        Dim hot = JObject.Parse("{""X"": [0.4, 0.6], ""Y"": [0.4, 0.6], ""Astx"": 5e-4}")
        Using host = OpenHost(Sub(d) d.Results("LinearStatic")(0)("As")("Zones")(0) = hot), user As New User()
            user.Answer = Function(t) If(t.StartsWith("Delete all"), "No", Nothing)
            AfterSelection(user, Sub(m)
                                     Ctl(Of RadioButton)(m, "rbCase").Checked = True
                                     AddMesh(DirectCast(m, ABV.frmMain), 10, 200)
                                     AddMesh(DirectCast(m, ABV.frmMain), 12, 150)
                                     Shared_("GridInfo") = Nothing
                                     Dim lines = StandIns.StandIn.[New](Of CancelInTheGridsSecondRow)()
                                     lines.GetType().BaseType.GetField("Model", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(lines, host.App.Model)
                                     ABV.AxisVMVariables.AxLines = lines
                                     Ctl(Of Button)(m, "BtnSet").PerformClick()
                                     Ctl(Of Button)(m, "BtnSet").PerformClick()
                                     m.Close()
                                 End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
            Assert.Contains("The procedure was cancelled.", user.Messages)
            Assert.Contains("Ø12/150", Layer(host.App.Model.Data.ActualReinforcement, Function(x) x.XTop))
        End Using
    End Sub

    ''' <summary>Zone outlines rechecked against the slab (0 to 4 m): each keeps its parts inside and closes each gap along
    ''' the contour. A 2 x 2 m square over the corner (4, 4) goes out over the right edge at (4, 3) and comes back over the
    ''' top edge: the gap goes round the corner. An outline that comes back in over the right edge and goes out at once
    ''' over the top edge: each gap on its own edge.</summary>
    <Fact>
    Public Sub RecheckPolygon_KeepsTheInsideAndFollowsTheContour()
        Dim kept As New List(Of String)
        Using host = OpenHost(), user As New User()
            AfterSelection(user, Sub(m)
                                     Dim p = Function(x As Double, y As Double) New RPoint3d With {.x = x, .y = y}
                                     For Each corners In {New RPoint3d() {p(3, 3), p(5, 3), p(5, 5), p(3, 5)}, New RPoint3d() {p(3, 3), p(5, 3), p(3, 3.5), p(3, 5), p(2, 5), p(2, 3)}}
                                         Dim outline = ABV.AxisVMVariables.AxObjectCreator.NewLines3d()
                                         For i = 0 To corners.Length - 1
                                             outline.Add(New RLine3d With {.P1 = corners(i), .P2 = corners((i + 1) Mod corners.Length)})
                                         Next
                                         ABV.AxisVMVariables.DomainListIndex = 0
                                         Dim r = CType(GetType(ABV.frmMain).Assembly.GetType("ABV.ReinforcementSetFunctions").GetMethod("RecheckPolygon").Invoke(Nothing, {outline}), AxisVMLines3d)
                                         Dim l As RLine3d
                                         kept.Add(String.Join(" | ", Enumerable.Range(1, r.Count).Select(Function(i)
                                                                                                              r.GetItem(i, l)
                                                                                                              Return l.P1.x & " " & l.P1.y & " " & l.P2.x & " " & l.P2.y
                                                                                                          End Function)))
                                     Next
                                     m.Close()
                                 End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
        End Using
        Assert.Equal({"3 3 4 3 | 4 3 4 4 | 4 4 3 4 | 3 4 3 3", "3 3 4 3 | 4 3 4 3.25 | 4 3.25 3 3.5 | 3 3.5 3 4 | 3 4 2 4 | 2 4 2 3 | 2 3 3 3"}, kept)
    End Sub

    ''' <summary>A zone round a cell of another zone (a ring of eight 1 m cells) has an outline of two loops: making it ends
    ''' and gives no outline (SetActualReinforcement then skips the zone with its message).</summary>
    <Fact>
    Public Sub ZoneAroundAnotherZone_GivesNoOutline()
        Dim c = Function(x As Integer, y As Integer) New RPoint3d With {.x = x, .y = y}
        Dim ring = (From x In {0, 1, 2} From y In {0, 1, 2} Where x <> 1 OrElse y <> 1
                    Select New ABV.GridItemInfo With {.BLCorner = c(x, y), .BRCorner = c(x + 1, y), .TRCorner = c(x + 1, y + 1), .TLCorner = c(x, y + 1)}).ToList()
        Dim outline As Object = "none"
        Using host = OpenHost(), user As New User(), f = Prepared(host, user)
            Dim make As New Threading.Thread(Sub() outline = GetType(ABV.frmMain).Assembly.GetType("ABV.ReinforcementSetFunctions").GetMethod("getReinfPolygonsAroundZones", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, {ring})) With {.IsBackground = True}
            make.Start()
            Assert.True(make.Join(10000))
            user.Done()
        End Using
        Assert.Null(outline)
    End Sub

    ''' <summary>Saving the model when its file cannot be written (a folder now stands at its path): the user is told.</summary>
    <Fact>
    Public Sub SaveModel_AFailureIsShown()
        Using host = OpenHost(), user As New User()
            Dim file = host.App.Model.FileName
            IO.File.Delete(file)
            IO.Directory.CreateDirectory(file)
            Using f = Prepared(host, user)
                Run(f, "btnSAVE_Click", Nothing, EventArgs.Empty)
            End Using
            user.Done()
            IO.Directory.Delete(file)
            Assert.Contains("The model could not be saved to " & file & ".", user.Messages)
        End Using
    End Sub

    ''' <summary>A second slab (x 4 to 6) beside the first, on its edge line: with "adjacent slabs together" both make one
    ''' grid and one x bottom zone of 6 x 4 m; each slab separately, two zones.</summary>
    <Theory>
    <InlineData("rbTogether", "24")>
    <InlineData("rbSeparate", "16 8")>
    Public Sub AdjacentSlabs_AreDesignedTogetherOrApart(choice As String, areas As String)
        Using host = OpenHost(AddressOf SecondSlab), user As New User()
            user.Answer = Function(t) If(t.StartsWith("Delete all"), "No", Nothing)
            Dim shown = 0
            user.On("frmMain", Sub(m)
                                   shown += 1
                                   If shown = 1 Then
                                       Ctl(Of RadioButton)(m, choice).Checked = True
                                       Ctl(Of Button)(m, "Button1").PerformClick()
                                       Return
                                   End If
                                   Ctl(Of RadioButton)(m, "rbCase").Checked = True
                                   ShowMeshes(m, "rbDifferentEach")
                                   AddMesh(DirectCast(m, ABV.frmMain), 10, 200)
                                   Ctl(Of Button)(m, "BtnSet").PerformClick()
                                   m.Close()
                               End Sub)
            user.On("SelectionDialog", Sub(d) Tick(d, 0, 1))
            RunDialog(Prepared(host, user))
            user.Done()
            Assert.Equal(areas, String.Join(" ", host.App.Model.Data.ActualReinforcement.Where(Function(r) r.XBottom IsNot Nothing).Select(Function(r) Area(r))))
        End Using
    End Sub

    ''' <summary>Slab 2: nodes 26 to 35 at x = 5, 6, lines 5 to 7 round it with line 2 of slab 1, a member per line, 2 x 4 quads.</summary>
    Private Sub SecondSlab(d As ModelData)
        For j = 0 To 4
            For i = 5 To 6
                d.Nodes.Add(New NodeData With {.Name = "N" & (d.Nodes.Count + 1), .X = i, .Y = j})
            Next
        Next
        Dim n = Function(i As Integer, j As Integer) If(i = 4, 5 + 5 * j, 26 + (i - 5) + 2 * j)
        For Each l In {(n(4, 0), n(6, 0)), (n(6, 0), n(6, 4)), (n(6, 4), n(4, 4))}
            d.Lines.Add(New LineData With {.Name = "L" & (d.Lines.Count + 1), .Node1 = l.Item1, .Node2 = l.Item2})
            d.Members.Add(New MemberData With {.Name = "M" & (d.Members.Count + 1), .Lines = {d.Lines.Count}})
        Next
        Dim second = Newtonsoft.Json.JsonConvert.DeserializeObject(Of DomainData)(Newtonsoft.Json.JsonConvert.SerializeObject(d.Domains(0)))
        second.Name = "Slab 2"
        second.Lines = {2, 5, 6, 7}
        d.Domains.Add(second)
        For j = 0 To 3
            For i = 4 To 5
                d.Surfaces.Add(New SurfaceData With {.Name = "S" & (d.Surfaces.Count + 1), .Nodes = {n(i, j), n(i + 1, j), n(i + 1, j + 1), n(i, j + 1)}, .Domain = 2, .Material = 1, .Thickness = 0.2})
            Next
        Next
    End Sub
End Class

''' <summary>The host's lines, which the run reads for every grid cell: the user cancels (once) when the grid's second row
''' is begun.</summary>
Friend Class CancelInTheGridsSecondRow
    Inherits StandIns.Lines
    Private cancelled As Boolean
    Default Public Overrides ReadOnly Property Item(Index As Integer) As AxisVMLine
        Get
            If Not cancelled AndAlso If(CType(Shared_("GridInfo"), IList)?.Count, 0) > 1 Then
                cancelled = True
                Shared_("BolAbbrechen") = True
            End If
            Return MyBase.Item(Index)
        End Get
    End Property
End Class
