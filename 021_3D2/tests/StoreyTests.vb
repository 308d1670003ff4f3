Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports AxisVM
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Part 021 on tests/storeys.json: slabs "Slab A" (UID 11, 6 x 4 m) and "Slab B" (UID 14) at z = 3, below them the wall
' "Wall below" along y = 0 (head hinged, foot rigid) and the column "Column below" at (6, 4) (rotated 0.5 rad, head
' hinged about x), above them the wall "Wall above" and the column "Column above"; load cases Dead (group Permanent),
' Live, Seismic X with the linear static results of the wall above (Ny -20/-30/-40 kN/m at x = 0/3/6) and the column
' above (Nx -100 kN at its foot), scaled 1 / 0.5 / 0.1.
' The stand-in refuses every licence and the part then closes: its jobs start behind the check (StartBehindTheCheck).
' The user (a timer ticking in the modal loops) drives the form, the message boxes and the selection dialog.
Public Class StoreyTests
    Implements IDisposable

    ReadOnly host As New MainForm(Program.Start())
    ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "3d2-" & Guid.NewGuid().ToString("N"))
    ReadOnly model As String = Path.Combine(dir, "storeys.json")
    ReadOnly steps As New Queue(Of Tuple(Of Func(Of Form), Action(Of Form)))
    ReadOnly shown As New List(Of String)
    Dim failed As Exception, idle As Integer
    WithEvents user As New Timer With {.Interval = 50}

    Public Sub New()
        Directory.CreateDirectory(dir)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "storeys.json"), model)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        user.Stop()
        host.Dispose()
        Directory.Delete(dir, True)
    End Sub

    ' Runs the act (a menu click or the dialog loop) while the user's steps are taken; fails when one is left over.
    Sub Run(act As Action)
        Using hang As New Threading.Timer(Sub(o) Environment.FailFast("021 test hung"), Nothing, 240000, -1)
            user.Start()
            act()
            user.Stop()
        End Using
        If failed IsNot Nothing Then Throw failed
        Assert.Empty(steps)
    End Sub

    ' Mono's timer does not tick while its own Tick runs, so a step is posted: a box it opens gets ticks. An exception
    ' there is kept and thrown after the run. After 20 s without a step every window is closed and the test fails.
    Private Sub user_Tick(sender As Object, e As EventArgs) Handles user.Tick
        idle += 1
        If idle > 400 Then
            For Each w In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot host).ToList()
                If w.GetType().Name = "MessageBoxForm" Then shown.Add(Text(w))
                If TypeOf w Is _3D2.frm3Dto2D Then CType(w, _3D2.frm3Dto2D).UserResult = _3D2.eUserResult.eurCancel
                w.Close()
            Next
            failed = If(failed, New TimeoutException(steps.Count & " steps left; shown: " & String.Join(" | ", shown)))
        End If
        If steps.Count = 0 Then Exit Sub
        Dim f As Form = steps.Peek().Item1.Invoke()
        If f Is Nothing Then Exit Sub
        idle = 0
        Dim act = steps.Dequeue().Item2
        f.BeginInvoke(Sub()
                          Try
                              act.Invoke(f)
                          Catch ex As Exception
                              failed = If(failed, ex)
                          End Try
                      End Sub)
    End Sub

    Sub Enqueue(which As Func(Of Form, Boolean), act As Action(Of Form))
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(
            Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Enabled AndAlso which(f)), act))
    End Sub

    Sub OnForm(act As Action(Of Form))
        Enqueue(Function(f) f.Name = "frm3Dto2D", act)
    End Sub

    Shared Function C(Of T As Control)(f As Form, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Shared Function Text(box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    ' A message box: its text is kept, the answer closes it.
    Sub Answer(result As DialogResult)
        Enqueue(Function(f) f.GetType().Name = "MessageBoxForm", Sub(f)
                                                                   shown.Add(Text(f))
                                                                   f.DialogResult = result
                                                               End Sub)
    End Sub

    ' The host's modal selection of domains: the domains at these list positions are ticked.
    Sub Pick(ParamArray items As Integer())
        Enqueue(Function(f) TypeOf f Is SelectionDialog, Sub(f)
                                                            Dim d As SelectionDialog = CType(f, SelectionDialog)
                                                            For Each i In items
                                                                d.List.SetItemChecked(i, True)
                                                            Next
                                                            d.Ok.PerformClick()
                                                        End Sub)
    End Sub

    ' Mono's open file dialog: the names are typed (each in quotes for more than one) and the dialog confirmed.
    Sub Choose(names As String)
        Enqueue(Function(f) f.GetType().Name = "DialogForm", Sub(f)
                                                              Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                                                              Dim dialog = f.GetType().GetField("owner", flags).GetValue(f)
                                                              CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = names
                                                              CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                                                          End Sub)
    End Sub

    ' Export with the options set: the slabs at these positions are picked, the messages answered with OK.
    Sub Export(options As Action(Of Form), slabs As Integer(), boxes As Integer)
        OnForm(Sub(f)
                   C(Of CheckBox)(f, "cbOpenFolder").Checked = False
                   options(f)
                   C(Of Button)(f, "btnExport").PerformClick()
               End Sub)
        Pick(slabs)
        For i = 1 To boxes
            Answer(DialogResult.OK)
        Next
    End Sub

    ''' <summary>
    ''' The form as the plug-in has it after Setup when the licence check passes: Setup's steps before the check
    ''' (worker options, AxisVM connected, the model's folder) and after it (selection cleared, nodes read in the
    ''' background). The check itself refuses here.
    ''' </summary>
    Function StartBehindTheCheck() As _3D2.frm3Dto2D
        host.Open(model)
        Dim f As New _3D2.frm3Dto2D With {.AxApp = host.App}
        Dim worker = CType(GetType(_3D2.frm3Dto2D).GetProperty("bwReadInfo", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), BackgroundWorker)
        worker.WorkerSupportsCancellation = True
        worker.WorkerReportsProgress = True
        f.connectAxisVMVariables()
        C(Of TextBox)(f, "tbDirectory").Text = dir & "\"
        f.AxModel.SelectAll(ELongBoolean.lbFalse)
        worker.RunWorkerAsync()
        Return f
    End Function

    ' The plug-in's dialog loop (MenuItemClick_v2 after Setup).
    Shared Sub ShowUntilDone(f As _3D2.frm3Dto2D)
        Do Until f.UserResult = _3D2.eUserResult.eurOK Or f.UserResult = _3D2.eUserResult.eurCancel Or f.IsDisposed
            f.ShowDialog()
            If f.UserResult = _3D2.eUserResult.eurSelect Then
                f.AxModel.StartModalSelection("", ELongBoolean.lbTrue, ChrW(17))
                f.UserResult = _3D2.eUserResult.eurAfterSelect
            End If
        Loop
    End Sub

    Function Saved(name As String) As ModelData
        Return ModelData.Load(Path.Combine(dir, name))
    End Function

    Shared Function Loads(d As ModelData) As String()
        Return d.Loads.Select(Function(l) l.Type & " " & d.LoadCases(l.LoadCase - 1).Name & ": " & String.Join(" ", l.Values.Select(Function(v) Math.Round(v, 3)))).ToArray()
    End Function

    <Fact>
    Public Sub TheMenuEntryRefusesWithoutALicence()
        host.Open(model)
        host.App.Model.Data.Domains(0).Selected = True
        Dim texts As New List(Of String)
        Enqueue(Function(f) f.Name = "frmDemoLink", Sub(f)
                                                        texts.Add(f.Text)
                                                        C(Of Button)(f, "Button1").PerformClick()
                                                    End Sub)
        Dim r As Integer
        Run(Sub() r = host.Run(host.PluginsMenu.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "3D2")))
        Assert.Equal(0, r)
        Assert.Equal({"Ungültige Lizenz"}, texts)
        Assert.True(host.App.Model.Data.Domains(0).Selected)
        Assert.Empty(Directory.GetFiles(dir, "*.axs"))
    End Sub

    <Fact>
    Public Sub ExportsTheSlabsOfALevelAsOneModelWithSupportsAndLoadsFromAbove()
        Dim f = StartBehindTheCheck()
        Export(Sub(x) Return, {0, 3}, 2)
        Run(Sub() ShowUntilDone(f))

        Dim name = " storeys - Z = " & FormatNumber(3, 2) & " - Bereiche 11 14.axs"
        Assert.Equal({name}, Directory.GetFiles(dir, "*.axs").Select(AddressOf Path.GetFileName))
        Assert.Equal("Die Erdbebenlastfälle werden in den exportierten Modellen gelöscht.", shown(0))
        Assert.StartsWith("Fertig. Benötigte Zeit:", shown(1))
        Dim d = Saved(name)
        Assert.Equal({"Slab A", "Slab B"}, d.Domains.Select(Function(x) x.Name))
        Assert.Equal({"N3", "N4", "N5", "N6", "N11", "N12"}, d.Nodes.Select(Function(x) x.Name))
        Assert.Equal({"Dead", "Live", "3D2_Dead", "3D2_Live", "3D2_Seismic X"}, d.LoadCases.Select(Function(x) x.Name))
        Assert.Equal({"DomainConcentrated 3D2_Dead: 0 0 -100 0 0 0 6 4 3", "DomainConcentrated 3D2_Live: 0 0 -50 0 0 0 6 4 3",
                      "DomainConcentrated 3D2_Seismic X: 0 0 -10 0 0 0 6 4 3",
                      "LoadDomainPolyLine 3D2_Dead: 0 0 0 0 -20 -30 0 0 0 0 1", "LoadDomainPolyLine 3D2_Dead: 0 0 0 0 -30 -40 0 0 0 0 1",
                      "LoadDomainPolyLine 3D2_Live: 0 0 0 0 -10 -15 0 0 0 0 1", "LoadDomainPolyLine 3D2_Live: 0 0 0 0 -15 -20 0 0 0 0 1",
                      "LoadDomainPolyLine 3D2_Seismic X: 0 0 0 0 -2 -3 0 0 0 0 1", "LoadDomainPolyLine 3D2_Seismic X: 0 0 0 0 -3 -4 0 0 0 0 1"}, Loads(d))
        Assert.Equal("[[0.0,0.0,3.0],[3.0,0.0,3.0]]", d.Loads(3).Extra("Polygon").ToString(Newtonsoft.Json.Formatting.None))
        ' The column below: a nodal support at its head in its own axes, with its section, height and releases.
        Dim col = d.NodalSupports.Single()
        Assert.Equal("N5", d.Nodes(col.Node - 1).Name)
        Assert.Equal({Math.Sin(0.5), Math.Cos(0.5), 0}, {d.References(col.RefX - 1).ReferenceData.Vector.P2.x, d.References(col.RefX - 1).ReferenceData.Vector.P2.y, d.References(col.RefX - 1).ReferenceData.Vector.P2.z})
        Assert.Equal({1.0, 3.0, 0, 0, 0, 1}, {col.Stiffness.Bottom.CrossSectionID, col.Stiffness.Bottom.CalcParams.Height, col.Stiffness.Bottom.EndReleaseYBottom,
                      col.Stiffness.Bottom.EndReleaseYTop, col.Stiffness.Bottom.CalcParams.EndReleaseXBottom, col.Stiffness.Bottom.CalcParams.EndReleaseXTop})
        ' The wall below: a line support on the slab's edge with the wall's thickness, height, material and hinges.
        Dim wall = d.LineSupports.Single()
        Assert.Equal({"L1", "Slab A"}, {d.Lines(wall.Line - 1).Name, d.Domains(wall.Domain - 1).Name})
        Assert.Equal({0.25, 3.0, 1, 0, 1}, {wall.Stiffness.Bottom.WallThickness, wall.Stiffness.Bottom.CalcParams.Height, wall.Stiffness.Bottom.CalcParams.MaterialId,
                      wall.Stiffness.Bottom.CalcParams.EndReleaseXBottom, wall.Stiffness.Bottom.CalcParams.EndReleaseXTop})
        ' AxisVM is left with the original model, unchanged.
        Assert.Equal(model, host.App.Model.FileName)
        Assert.Equal(4, host.App.Model.Data.Domains.Count)
        Assert.Equal(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "storeys.json")), File.ReadAllText(model))
    End Sub

    <Fact>
    Public Sub ExportsEachSlabAloneWithWallLoadsAsTheirResultantOverTheWholeLength()
        Dim f = StartBehindTheCheck()
        Export(Sub(x)
                   C(Of RadioButton)(x, "rbDurchschnitt").Checked = True
                   C(Of CheckBox)(x, "cbGroup").Checked = False
               End Sub, {0, 3}, 2)
        Run(Sub() ShowUntilDone(f))

        Dim names = {" storeys - Z = " & FormatNumber(3, 2) & " - Bereiche 11.axs", " storeys - Z = " & FormatNumber(3, 2) & " - Bereiche 14.axs"}
        Assert.Equal(names, Directory.GetFiles(dir, "*.axs").Select(AddressOf Path.GetFileName).OrderBy(Function(x) x))
        Dim a = Saved(names(0)), b = Saved(names(1))
        Assert.Equal({"Slab A"}, a.Domains.Select(Function(x) x.Name))
        Assert.Equal({"Slab B"}, b.Domains.Select(Function(x) x.Name))
        ' -180 kN over the 6 m wall: -30 kN/m constant.
        Assert.Equal({"LoadDomainPolyLine 3D2_Dead: 0 0 0 0 -30 -30 0 0 0 0 1", "LoadDomainPolyLine 3D2_Live: 0 0 0 0 -15 -15 0 0 0 0 1",
                      "LoadDomainPolyLine 3D2_Seismic X: 0 0 0 0 -3 -3 0 0 0 0 1"}, Loads(a).Where(Function(l) l.StartsWith("LoadDomainPolyLine")))
        Assert.Equal("[[0.0,0.0,3.0],[6.0,0.0,3.0]]", a.Loads.Last().Extra("Polygon").ToString(Newtonsoft.Json.Formatting.None))
        ' Without grouping each slab takes the columns and walls of its level.
        Assert.Equal({"N5", "N5"}, {a.Nodes(a.NodalSupports.Single().Node - 1).Name, b.Nodes(b.NodalSupports.Single().Node - 1).Name})
        Assert.Equal("Slab B", b.Domains(b.LineSupports.Single().Domain - 1).Name)
    End Sub

    <Fact>
    Public Sub ConstantDistributionSplitsLoadsAtZeroAndMergesNeighboursOfOneSign()
        Dim P = Function(x As Double) New RPoint3d With {.x = x, .z = 3}
        Dim loads As New List(Of _3D2.myLoads) From {
            New _3D2.myLoads With {.SNode = P(0), .ENode = P(4), .SLoadIntensity = -10, .ELoadIntensity = 30},
            New _3D2.myLoads With {.SNode = P(4), .ENode = P(6), .SLoadIntensity = 30, .ELoadIntensity = 50}}
        Using f As New _3D2.frm3Dto2D
            Dim split = f.SplitLinesPosNeg(loads)
            Assert.Equal({"0-1: -5", "1-4: 15", "4-6: 40"}, split.Select(Function(l) l.SNode.x & "-" & l.ENode.x & ": " & l.SLoadIntensity))
            ' 15 kN/m over 3 m and 40 kN/m over 2 m: 125 kN over 5 m.
            Assert.Equal({"0-1: -5", "1-6: 25"}, f.GroupLinesinTotalLenghtPosNeg(split).Select(Function(l) l.SNode.x & "-" & l.ENode.x & ": " & l.SLoadIntensity))
        End Using
    End Sub

    <Fact>
    Public Sub RefusesToExportWithoutAFolderOrWithAnUnmeshedDomain()
        Dim d = ModelData.Load(model)
        d.Domains(2).Extra.Remove("Mesh")
        d.Save(model, True)
        Dim f = StartBehindTheCheck()
        OnForm(Sub(x)
                   C(Of TextBox)(x, "tbDirectory").Text = ""
                   C(Of Button)(x, "btnExport").PerformClick()
               End Sub)
        Answer(DialogResult.OK)
        OnForm(Sub(x)
                   C(Of TextBox)(x, "tbDirectory").Text = dir & ""
                   C(Of Button)(x, "btnExport").PerformClick()
               End Sub)
        Answer(DialogResult.OK)
        OnForm(Sub(x) x.Close())
        Run(Sub() ShowUntilDone(f))

        Assert.Equal({"Bitte wählen Sie einen Ordner für die exportierten Modelle.", "Nicht alle Bereiche haben ein Netz. Bitte erzeugen Sie zuerst das FE-Netz."}, shown)
        Assert.Equal(_3D2.eUserResult.eurOK, f.UserResult)
        Assert.Empty(Directory.GetFiles(dir, "*.axs"))
    End Sub

    <Fact>
    Public Sub WithoutResultsExportsTheSupportsOnly()
        Dim d = ModelData.Load(model)
        d.Results = New Newtonsoft.Json.Linq.JObject()
        d.Save(model, True)
        Dim f = StartBehindTheCheck()
        OnForm(Sub(x)
                   C(Of CheckBox)(x, "cbOpenFolder").Checked = False
                   C(Of Button)(x, "btnExport").PerformClick()
               End Sub)
        Answer(DialogResult.OK)
        Pick(0)
        Answer(DialogResult.OK)
        Answer(DialogResult.OK)
        Run(Sub() ShowUntilDone(f))

        Assert.Equal({"Es liegen keine Ergebnisse der linearen Statik vor. Mit OK wird ohne Lasten aus oberen Geschossen exportiert.",
                      "Die Erdbebenlastfälle werden in den exportierten Modellen gelöscht."}, shown.Take(2))
        Dim e = Saved(" storeys - Z = " & FormatNumber(3, 2) & " - Bereiche 11.axs")
        Assert.Equal({"Dead", "Live"}, e.LoadCases.Select(Function(x) x.Name))
        Assert.Empty(e.Loads)
        Assert.Equal({1, 1}, {e.NodalSupports.Count, e.LineSupports.Count})
    End Sub

    <Fact>
    Public Sub StartsInTheLanguageOfAxisVMSwitchesLanguageAndShowsTheInfo()
        Dim texts As New List(Of String), info As String = Nothing
        Dim d = ModelData.Load(model)
        d.ProgramLanguage = ELanguage.lngEnglish
        d.Save(model, True)
        Dim f = StartBehindTheCheck()
        OnForm(Sub(x)
                   texts.Add(C(Of ComboBox)(x, "cbSprache").Text & "|" & C(Of GroupBox)(x, "gbOrdner").Text)
                   C(Of ComboBox)(x, "cbSprache").SelectedItem = "FR"
                   texts.Add(C(Of GroupBox)(x, "gbOrdner").Text & "|" & C(Of Button)(x, "btnExport").Text)
                   C(Of Button)(x, "btnInfo").PerformClick()
               End Sub)
        Enqueue(Function(x) x.Name = "AppInfoForm", Sub(x)
                                                        info = C(Of Label)(x, "lblAppName").Text
                                                        Application.OpenForms.Cast(Of Form)().First(Function(b) b.Name = "frmBackground").Close()
                                                    End Sub)
        OnForm(Sub(x) x.Close())
        Run(Sub() ShowUntilDone(f))

        Assert.Equal({"EN|Folder for exported models", "Dossier des modèles exportés|Exporter"}, texts)
        Assert.Equal("3D2", info)
    End Sub

    <Fact>
    Public Sub ExportsIntoAFolderTypedWithoutSeparatorAndAColumnThroughTheSlabAsSupportAndLoad()
        ' The two columns as one member from z = 0 to z = 6, crossing the slab at N5.
        Dim d = ModelData.Load(model)
        d.Members(3).Lines = {8, 12}
        d.Members.RemoveAt(4)
        d.Save(model, True)
        Dim folder = Directory.CreateDirectory(Path.Combine(dir, "out")).FullName
        Dim f = StartBehindTheCheck()
        Export(Sub(x) C(Of TextBox)(x, "tbDirectory").Text = folder, {0}, 2)
        Run(Sub() ShowUntilDone(f))

        Dim name = " storeys - Z = " & FormatNumber(3, 2) & " - Bereiche 11.axs"
        Assert.Equal({name}, Directory.GetFiles(folder, "*.axs").Select(AddressOf Path.GetFileName))
        Dim e = ModelData.Load(Path.Combine(folder, name))
        Assert.Equal("N5", e.Nodes(e.NodalSupports.Single().Node - 1).Name)
        Assert.Equal({"3D2_Dead", "3D2_Live", "3D2_Seismic X"}, e.Loads.Where(Function(l) l.Type = "DomainConcentrated" AndAlso l.Values.Skip(6).SequenceEqual({6.0, 4.0, 3.0})).Select(Function(l) e.LoadCases(l.LoadCase - 1).Name))
    End Sub

    <Fact>
    Public Sub CancellingWhileTheWallsAreReadLeavesAxisVMShowingTheModelsItOpens()
        Dim f = StartBehindTheCheck()
        Dim cancelled As Boolean
        AddHandler C(Of StatusStrip)(f, "StatusStrip1").Items("lblProgress").TextChanged, Sub(l, a)
                                                                                             If cancelled OrElse Not CType(l, ToolStripItem).Text.StartsWith("Wände am Bereich") Then Exit Sub
                                                                                             cancelled = True
                                                                                             C(Of Button)(f, "btnExport").PerformClick()
                                                                                         End Sub
        Export(Sub(x) Return, {0, 3}, 0)
        Answer(DialogResult.Yes)
        Answer(DialogResult.OK)
        Run(Sub() ShowUntilDone(f))

        Assert.Equal({"Sind Sie sicher, dass Sie den Vorgang abbrechen möchten?", "Der Vorgang wurde abgebrochen."}, shown)
        Assert.Empty(Directory.GetFiles(dir, "*.axs"))
        Dim other = Path.Combine(dir, "other.json")
        File.Copy(model, other)
        host.Open(other)
        Assert.Equal("AxisVM stand-in host - other.json", host.Text)
    End Sub

    <Fact>
    Public Sub TheHeightBelowTheSlabOfAWallThroughItLeavesOutItsNodesAbove()
        ' N1 raised to z = 1: of N1, N3 (on the slab at z = 3) and N8 (z = 6) the part below is 2 m high.
        Dim d = ModelData.Load(model)
        d.Nodes(0).Z = 1
        d.Save(model, True)
        Using f = StartBehindTheCheck()
            Dim worker = CType(GetType(_3D2.frm3Dto2D).GetProperty("bwReadInfo", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), BackgroundWorker)
            Do While worker.IsBusy
                Application.DoEvents()
            Loop
            Assert.Equal(2.0, f.CalculateHeight(New List(Of Integer) From {1, 3, 8}, _3D2.EDirection.dBelow, 3))
        End Using
    End Sub

    <Fact>
    Public Sub FindsTheNodesAlongTheLastConnectedLineOfANode()
        host.Open(model)
        Using f As New _3D2.frm3Dto2D With {.AxApp = host.App}
            f.connectAxisVMVariables()
            ' N7 has the column's line L8 as its only line; N11 has L13, then L14 to N12.
            Assert.Equal({7, 5}, f.FindNodesBetween(7, 5))
            Assert.Equal({11, 12}, f.FindNodesBetween(11, 12))
        End Using
    End Sub

    <Fact>
    Public Sub ComparesTheSavedDomainsOfAnExportWithACopyAndWithAnotherLevel()
        Dim f = StartBehindTheCheck()
        Export(Sub(x) Return, {0, 3}, 2)
        Run(Sub() ShowUntilDone(f))

        ' The hidden Save and Compare buttons on the form shown again after the export.
        Dim saved = Path.Combine(dir, " storeys - Z = " & FormatNumber(3, 2) & " - Bereiche 11 14_new_export.json")
        OnForm(Sub(x)
                   C(Of Button)(x, "btnSaveData").Visible = True
                   C(Of Button)(x, "btnSaveData").PerformClick()
               End Sub)
        Answer(DialogResult.OK)
        ' Mono's dialog drops the leading space of the saved file's name, so copies of it are chosen.
        OnForm(Sub(x)
                   File.Copy(saved, Path.Combine(dir, "copy 1.json"))
                   File.Copy(saved, Path.Combine(dir, "copy 2.json"))
                   File.WriteAllText(Path.Combine(dir, "other.json"), File.ReadAllText(saved).Replace("""LevelZ"": 3.0", """LevelZ"": 3.5"))
                   C(Of Button)(x, "btnCompare").Visible = True
                   C(Of Button)(x, "btnCompare").PerformClick()
               End Sub)
        Choose("""copy 1.json"" ""copy 2.json""")
        Answer(DialogResult.OK)
        OnForm(Sub(x) C(Of Button)(x, "btnCompare").PerformClick())
        Choose("""copy 1.json"" ""other.json""")
        Answer(DialogResult.OK)
        OnForm(Sub(x) x.Close())
        Run(Sub() f.ShowDialog())

        Assert.Equal({"copy 1.json & copy 2.json are equal !", "copy 1.json & other.json are NOT equal !"}, shown.Skip(3))
    End Sub
End Class
