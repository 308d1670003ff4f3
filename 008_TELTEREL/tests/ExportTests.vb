Imports System.IO
Imports AxisVMHost
Imports Newtonsoft.Json
Imports TELTEREL
Imports Xunit

' Exporting support reactions of Data/source.json: a slab at z = 3 on a wall (line support on line 1, 4 m) and two
' columns (nodal supports at nodes 3 and 4, the second turned 90 degrees); reactions of load cases G (group Permanent),
' Q and combination ULS are input data of the model file.
Public Class ExportTests

    ''' <summary>
    ''' Steps run strictly in queue order, so the caller's steps on a passed user, such as picking
    ''' an origin or supports, come first. Then act sets the form, the export button is clicked, the
    ''' save dialog gets the file and exactly one message box, which must read "Done.", is answered
    ''' before the written JSON is read back.
    ''' </summary>
    Shared Function Export(host As MainForm, file As String, act As Action(Of Form), Optional user As User = Nothing) As LastübergabeXML
        user = If(user, New User)
        user.On("frmMain", Sub(f)
                               act(f)
                               Ctl(Of Button)(f, "btnExport").PerformClick()
                           End Sub)
        user.Choose(file)
        user.Answer()
        ' Run rethrows what any step threw and fails if a queued step was never used, so every
        ' step above must actually be reached.
        user.Run(Sub() AxisVMPluginFunctions.Execute(Prepared(host)))
        Assert.Equal("Done.", user.Shown.Last())
        Return JsonConvert.DeserializeObject(Of LastübergabeXML)(IO.File.ReadAllText(file))
    End Function

    ''' <summary>
    ''' One string per point load: case, position, Fx and Fz, each rounded to five decimals by N,
    ''' e.g. "Q (0 3 0) 0 -10".
    ''' </summary>
    Shared Function Points(x As LastübergabeXML) As String()
        Return x.PointLoads.Select(Function(l) l.LoadCaseName & " " & P(l.Node.x, l.Node.y, l.Node.z) & " " & N(l.Load.Fx) & " " & N(l.Load.Fz)).ToArray()
    End Function

    Shared Function Lines(x As LastübergabeXML) As String()
        ' Each point is followed directly by its Fz, with no space between them: the start point
        ' by the Fz of Load and the end point by the Fz of Load2, e.g. "Q/Independent (-4 0 0)-6
        ' (0 0 0)-4".
        Return x.LineLoads.Select(Function(l) l.LoadCaseName & "/" & l.LoadGroupName & " " & P(l.LineGeo.P1.x, l.LineGeo.P1.y, l.LineGeo.P1.z) & N(l.Load.Fz) &
                                              " " & P(l.LineGeo.P2.x, l.LineGeo.P2.y, l.LineGeo.P2.z) & N(l.Load2.Fz)).ToArray()
    End Function

    <Fact>
    Public Sub ExportsTheReactionsOfTheTickedLoadCasesFromThePickedOriginWithSelfWeights()
        Dim file = Temp("source.telterel"), user As New User
        Using host = OpenHost("source.json")
            ' This first frmMain step chooses the origin: btnCoordExp opens the selection dialog,
            ' where Pick(1) ticks list position 1, before Export's own frmMain step.
            user.On("frmMain", Sub(f) Ctl(Of Button)(f, "btnCoordExp").PerformClick())
            user.Pick(1)
            Dim x = Export(host, file, Sub(f)
                                           Ctl(Of Button)(f, "btnAlle").PerformClick()
                                           Ctl(Of CheckBox)(f, "cbEigengewichtLine").Checked = True
                                           Ctl(Of ComboBox)(f, "cbbEigengewichtLine").SelectedItem = "G"
                                           Ctl(Of CheckBox)(f, "cbEigengewichtP").Checked = True
                                           Ctl(Of TextBox)(f, "tbEigengewichtPLoadCase").Text = "Column SW"
                                           Ctl(Of CheckBox)(f, "cbZusatzPoint").Checked = True
                                           Ctl(Of ComboBox)(f, "cbbZusatzPoint").SelectedItem = "G"
                                           Ctl(Of TextBox)(f, "tbZusatzPoint").Text = "2"
                                       End Sub, user)
            ' origin: node 2 (4, 0, 3); components Rz only (the default); self-weight -(aX Rho h G / 1000), -(t Rho h G / 1000);
            ' the extra load for the build-up acts downwards
            Assert.Equal({"Q (0 3 0) 0 -10", "Q (-4 3 0) 0 -8", "G (0 3 0) 0 -50", "G (-4 3 0) 0 -40", "Column SW (0 3 0) 0 -6.62175", "Column SW (-4 3 0) 0 0",
                          "G (0 3 0) 0 -2", "G (-4 3 0) 0 -2"}, Points(x))
            ' Positions are relative to the picked origin, so the slab's level z = 3 becomes 0; Q
            ' is written with the group name Independent.
            Assert.Equal({"Q/Independent (-4 0 0)-6 (0 0 0)-4", "G/Permanent (-4 0 0)-34.715 (0 0 0)-44.715"}, Lines(x))
            ' The panel outline is the slab's four edges in the same origin-relative frame, each
            ' starting where the previous one ends and the last closing at the first point.
            Assert.Equal({"(-4 0 0)-(0 0 0)", "(0 0 0)-(0 3 0)", "(0 3 0)-(-4 3 0)", "(-4 3 0)-(-4 0 0)"},
                         x.LoadPanel.Single().LinesInfo.Select(Function(l) P(l.P1.x, l.P1.y, l.P1.z) & "-" & P(l.P2.x, l.P2.y, l.P2.z)))
        End Using
    End Sub

    <Fact>
    Public Sub ExportsOnlyThePickedSupportsByLoadCombinationWithTheTickedComponents()
        Dim file = Temp("source.telterel"), user As New User
        Using host = OpenHost("source.json")
            user.On("frmMain", Sub(f)
                                   Ctl(Of RadioButton)(f, "rbAuswahl").Checked = True
                                   Ctl(Of Button)(f, "btnAuswahl").PerformClick()
                               End Sub)
            user.Pick(2)
            Dim x = Export(host, file, Sub(f)
                                           Ctl(Of RadioButton)(f, "rbNachLastkomb").PerformClick()
                                           Ctl(Of Button)(f, "btnAlle").PerformClick()
                                           Ctl(Of CheckBox)(f, "cbRx").Checked = True
                                       End Sub, user)
            Assert.Equal("Domain 1: Slab lines 1, 2, 3, 4; Nodal support 1: Column 1 at node 3; Nodal support 2: Column 2 at node 4; Line support 1: Wall on line 1 of domain 1", user.Shown(0))
            ' With no origin picked the position stays absolute at z = 3, only the combination ULS
            ' is written, and with Rx ticked the reaction carries an Fx of 2.7 besides Fz.
            Assert.Equal({"ULS (0 3 3) 2.7 -66"}, Points(x))
            Assert.Empty(x.LineLoads)
        End Using
    End Sub

    ' The storey at z = 2.975 (a level off the centimetre), and Q without reactions of the wall: the wall's other case is
    ' still written after the message, and the outline of the supports is drawn at their rounded level.
    <Fact>
    Public Sub ExportsTheReadableWallReactionsAndTheOutlineOfSupportsOffTheCentimetre()
        Dim file = Temp("source.telterel"), user As New User
        Using host = OpenHost("source.json", Sub(d)
                                                 d.Nodes.ForEach(Sub(n) n.Z = 2.975)
                                                 CType(d.Results("LinearStatic")(1), Newtonsoft.Json.Linq.JObject).Remove("LineSupportForces")
                                             End Sub)
            ' Steps are queued here rather than through Export, because this run shows two message
            ' boxes, the read error and then "Done.", and Export answers only one.
            user.On("frmMain", Sub(f)
                                   Ctl(Of Button)(f, "btnAlle").PerformClick()
                                   Ctl(Of Button)(f, "btnExport").PerformClick()
                               End Sub)
            user.Choose(file)
            user.Answer()
            user.Answer()
            user.Run(Sub() AxisVMPluginFunctions.Execute(Prepared(host)))
            Assert.EndsWith("Error reading line forces", user.Shown(0))
            Assert.Equal("Done.", user.Shown(1))
            Dim x = JsonConvert.DeserializeObject(Of LastübergabeXML)(IO.File.ReadAllText(file))
            Assert.Equal({"G/Permanent (0 0 2.975)-20 (4 0 2.975)-30"}, Lines(x))
            ' The level is computed with the same Math.Round call instead of a literal, so it
            ' matches the rounded outline, while the line loads keep the unrounded 2.975.
            Dim z = Math.Round(2.975, 2)
            Assert.Equal({P(0, 0, z) & "-" & P(4, 0, z), P(4, 0, z) & "-" & P(4, 3, z), P(4, 3, z) & "-" & P(0, 3, z), P(0, 3, z) & "-" & P(0, 0, z)},
                         x.LoadPanel.Single().LinesInfo.Select(Function(l) P(l.P1.x, l.P1.y, l.P1.z) & "-" & P(l.P2.x, l.P2.y, l.P2.z)))
        End Using
    End Sub

    <Fact>
    Public Sub SaysSoAndWritesNothingWithoutResults()
        Dim user As New User
        Using host = OpenHost("source.json", Sub(d) d.Results = New Newtonsoft.Json.Linq.JObject())
            ' No file name is queued: a save dialog would match no step, and the idle timeout
            ' would then fail the run.
            user.On("frmMain", Sub(f) Ctl(Of Button)(f, "btnExport").PerformClick())
            user.Answer()
            user.Run(Sub() AxisVMPluginFunctions.Execute(Prepared(host)))
            Assert.Equal({"There are no results. Please run a linear static analysis first."}, user.Shown)
        End Using
    End Sub
End Class
