Imports AxisVMHost
Imports TELTEREL
Imports Xunit

' Importing Data/transfer.telterel into Data/target.json (a slab at x 10..14, y 0..3, z 0 with load case G in group
' Permanent): a load panel 4 x 3, wall loads of G in two pieces (0..2 and 2..4 m) and of Q (from -2 to +6), a point
' 0 m long (dropped), column reactions of Q (the second column turned 90 degrees), a column self-weight in "Column SW"
' and a reaction with a moment Mz (it goes on a new node).
Public Class ImportTests

    ''' <summary>Picks node 1 (10, 0, 0) as insertion point, opens the transfer file, lets act choose the distribution, imports, answering as many message boxes as messages says (the last is "Done.").</summary>
    Shared Function Import(host As MainForm, act As Action(Of Form), Optional file As String = Nothing, Optional messages As Integer = 1) As String()
        Dim user As New User, rows As String() = Nothing
        user.On("frmMain", Sub(f)
                               Ctl(Of TabControl)(f, "tcMain").SelectedIndex = 1
                               Ctl(Of Button)(f, "btnCoordImp").PerformClick()
                           End Sub)
        user.Pick(0)
        user.On("frmMain", Sub(f)
                               Ctl(Of TabControl)(f, "tcMain").SelectedIndex = 1
                               Ctl(Of Button)(f, "Button1").PerformClick()
                           End Sub)
        user.Choose(If(file, IO.Path.Combine(Bin, "Data", "transfer.telterel")))
        user.On("frmMain", Sub(f)
                               rows = Ctl(Of DataGridView)(f, "dgLoads").Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))).ToArray()
                               act(f)
                               Ctl(Of Button)(f, "btnOK").PerformClick()
                           End Sub, Function(f) Ctl(Of Panel)(f, "Panel1").Visible)
        For i = 1 To messages
            user.Answer()
        Next
        user.Run(Sub() AxisVMPluginFunctions.Execute(Prepared(host)))
        Assert.Equal("Done.", user.Shown.Last())
        Return rows
    End Function

    Shared Function Loads(host As MainForm) As String()
        Dim d = host.App.Model.Data
        Return d.Loads.Select(Function(l) d.LoadCases(l.LoadCase - 1).Name & " " & l.Type & " " & l.Id & ": " & String.Join(" ", l.Values.Select(AddressOf N))).ToArray()
    End Function

    <Fact>
    Public Sub ImportsTheTransferFileAsLoadsAtThePickedInsertionPoint()
        Using host = OpenHost("target.json")
            Dim rows = Import(host, Sub(f)
                                    End Sub)
            Assert.Equal({"G|G||", "Q|New load case|Independent|Q", "Column SW|New load case|Independent|Column SW"}, rows)
            Dim d = host.App.Model.Data
            Assert.Equal({"G", "Q", "Column SW"}, d.LoadCases.Select(Function(c) c.Name))
            Assert.Equal({"(10 0 0)", "(14 0 0)", "(14 3 0)", "(10 3 0)"}, d.LoadPanels.Single().Polygon.Select(Function(v) P(v(0), v(1), v(2))))
            Assert.Equal({5.0, 12, 1.5, 0}, {d.Nodes.Count, d.Nodes(4).X, d.Nodes(4).Y, d.Nodes(4).Z})
            ' poly lines: px1 px2 py1 py2 pz1 pz2 pm1 pm2 Nx Ny Nz; concentrated: Fx Fy Fz Mx My Mz x y z; nodal: Fx Fy Fz Mx My Mz
            Assert.Equal({"G LoadPanelPolyLine 1: 0 0 0 0 -34 -38 0 0 0 0 1", "G LoadPanelPolyLine 1: 0 0 0 0 -38 -46 0 0 0 0 1",
                          "Q LoadPanelPolyLine 1: 0 0 0 0 -2 6 0 0 0 0 1",
                          "Q LoadPanelConcentrated 1: 0 0 -10 0 0 0 14 3 0", "Q LoadPanelConcentrated 1: 0 2 -40 0 0 0 10 3 0",
                          "Column SW LoadPanelConcentrated 1: 0 0 -6.62175 0 0 0 14 3 0", "Q NodalForce 5: 0 0 -5 0 0 3"}, Loads(host))
        End Using
    End Sub

    ' Constant distribution, of the transfer file raised to z = 4 with Fx 1..5 on Q's wall: over the whole length, lines of
    ' one case, group and member that touch and run on are merged into one line with their mean load (sum of mean x length
    ' over the length); "positive / negative" first cuts a line where its Fz changes sign (Fx and z taken at the cut) and
    ' merges only lines of the same sign; by mesh size each line keeps its own mean Fz (and its Fx).
    <Theory>
    <InlineData("rbTotal", "G -39 -39 0 0|Q 2 2 3 3")>
    <InlineData("rbPosNeg", "G -39 -39 0 0|Q -1 -1 1.5 1.5|Q 3 3 3.5 3.5")>
    <InlineData("rbMeshSize rbPosNeg", "G -36 -36 0 0|G -42 -42 0 0|Q -1 -1 1 2|Q 3 3 2 5")>
    Public Sub MergesTheWallLoadsToConstantOnes(mode As String, lines As String)
        Dim file = Temp("raised.telterel")
        IO.File.WriteAllText(file, IO.File.ReadAllText(IO.Path.Combine(Bin, "Data", "transfer.telterel")).Replace("""z"": 0", """z"": 4").Replace("""Fz"": -2 }", """Fx"": 1, ""Fz"": -2 }").Replace("""Fz"": 6 }", """Fx"": 5, ""Fz"": 6 }"))
        Using host = OpenHost("target.json")
            Import(host, Sub(f)
                             Ctl(Of RadioButton)(f, "rbDurchschnitt").Checked = True
                             For Each m In mode.Split(" "c)
                                 Ctl(Of RadioButton)(f, m).Checked = True
                             Next
                         End Sub, file)
            Dim d = host.App.Model.Data
            Assert.Equal(lines.Split("|"c), d.Loads.Where(Function(l) l.Type = "LoadPanelPolyLine").Select(Function(l) d.LoadCases(l.LoadCase - 1).Name & " " & String.Join(" ", {l.Values(4), l.Values(5), l.Values(0), l.Values(1)}.Select(AddressOf N))))
        End Using
    End Sub

    ' A column reaction without its transformation matrix stops the point loads: that is reported before "Done.".
    <Fact>
    Public Sub ReportsAPointLoadThatCannotBeApplied()
        Dim file = Temp("nomatrix.telterel")
        IO.File.WriteAllText(file, IO.File.ReadAllText(IO.Path.Combine(Bin, "Data", "transfer.telterel")).Replace("""TrMatrix"": { ""a12"": 1, ""a21"": -1, ""a33"": 1 }", """TrMatrix"": null"))
        Using host = OpenHost("target.json")
            Import(host, Sub(f)
                         End Sub, file, 2)
        End Using
    End Sub

    ' The load-case grid as a user sets it: Q a new case "Q new" in the group Permanent, Column SW into the existing case G,
    ' G "Do not import" (the last choice left without leaving its cell).
    <Fact>
    Public Sub ImportsEachLoadCaseAsChosenInTheGrid()
        Using host = OpenHost("target.json")
            Import(host, Sub(f)
                             Dim g = Ctl(Of DataGridView)(f, "dgLoads")
                             Dim pick = Sub(row As Integer, col As String, item As Integer)
                                            g.CurrentCell = g(col, row)
                                            CType(g.EditingControl, ComboBox).SelectedIndex = item
                                        End Sub
                             pick(1, "clLoadgroup", 1)
                             g.CurrentCell = g("clNewName", 1)
                             g.BeginEdit(True)
                             g.EditingControl.Text = "Q new"
                             pick(2, "clLoadCase", 1)
                             pick(0, "clLoadCase", 2)
                         End Sub)
            Dim d = host.App.Model.Data
            Assert.Equal({"G 1", "Q new 1"}, d.LoadCases.Select(Function(c) c.Name & " " & c.Group))
            Assert.Equal({"Q new LoadPanelPolyLine 1: 0 0 0 0 -2 6 0 0 0 0 1", "Q new LoadPanelConcentrated 1: 0 0 -10 0 0 0 14 3 0", "Q new LoadPanelConcentrated 1: 0 2 -40 0 0 0 10 3 0",
                          "G LoadPanelConcentrated 1: 0 0 -6.62175 0 0 0 14 3 0", "Q new NodalForce 5: 0 0 -5 0 0 3"}, Loads(host))
        End Using
    End Sub
End Class
