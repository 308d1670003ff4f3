Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports AxisVM
Imports AxisVMHost
Imports Xunit
Imports _2d3d

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The 2D3 program in this process after the stand-in host's start (as AxisVMHost.exe --run does), on the storey models
''' beside the tests (JSON, the host's model format). The licence check refuses here: the jobs start behind it, on the
''' form as its Load leaves it before the check.
''' </summary>
Public Class TwoDThreeDTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets its own MainForm
    ''' around a freshly started host. Dispose disposes it again.
    ''' </summary>
    ReadOnly host As New MainForm(AxisVMHost.Program.Start())
    ''' <summary>
    ''' A random folder under the temp path holds the copied models and every file a test writes, so
    ''' the model files beside the tests are not changed.
    ''' </summary>
    ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' The output path that Generate types into tbModelname. Tests load it afterwards, or check
    ''' that it was not written.
    ''' </summary>
    ReadOnly target As String = Path.Combine(dir, "building.axs")
    ''' <summary>
    ''' Set by Start. A test that calls Start twice replaces it, and Dispose closes only the last
    ''' one.
    ''' </summary>
    Dim form As FrmMain

    Public Sub New()
        Directory.CreateDirectory(dir)
        ' Copies every .axs file from the test output folder. AddStorey's bare file names then
        ' resolve to these copies. The folder is new, so the copies without overwrite cannot
        ' clash.
        For Each f In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.axs")
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A successful generation disposes the form itself, so Close runs only for a form a test
        ' left open.
        If form IsNot Nothing AndAlso Not form.IsDisposed Then form.Close()
        host.Dispose()
        ' Tests write to the shared settings object. Resetting it here keeps one test's choices
        ' out of the next, and the assembly attribute keeps tests from running at the same time.
        Settings.Reset()
        ' The recursive delete removes the copies, the generated model and any extra files written
        ' beside the sources.
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>The program's settings (My.Settings).</summary>
    Shared ReadOnly Property Settings As Object
        Get
            ' Read through reflection from the program's assembly and returned as Object. Members
            ' such as Settings.UseStdWall are therefore late-bound.
            Return GetType(FrmMain).Assembly.GetType("_2d3d.My.MySettings").GetProperty("Default").GetValue(Nothing)
        End Get
    End Property

    ''' <summary>The main form as Load leaves it before the licence check: storey list, grid, AxisVM started.</summary>
    Sub Start()
        form = New FrmMain
        ' Detaches the form's own Form1_Load before Show. Showing the form then raises Load
        ' without it, and Start does the setup by hand. The delegate is bound to the same instance
        ' and method, which lets RemoveEventHandler find and remove the handler.
        GetType(Form).GetEvent("Load").RemoveEventHandler(form, [Delegate].CreateDelegate(GetType(EventHandler), form, "Form1_Load"))
        form.Show()
        ' AllowNew and AllowEdit let the grid add and edit rows through the list.
        Dim list As New BindingList(Of Storeys) With {.AllowNew = True, .AllowEdit = True}
        ' The private field Blist is set to the same list the grid shows, so the form's code and
        ' the grid work on one collection.
        GetType(FrmMain).GetField("Blist", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, list)
        ' The grid is bound before StartAxisVM runs, so it is in place by the time AxisVM is
        ' started.
        C(Of DataGridView)("DataGridView1").DataSource = list
        form.StartAxisVM()
    End Sub

    ''' <summary>
    ''' Searches the whole control tree of the given form, or of the test's main form when none is
    ''' given, and takes the first match. No match throws on the index, and a wrong type throws on
    ''' the cast.
    ''' </summary>
    Function C(Of T As Control)(name As String, Optional f As Form = Nothing) As T
        Return DirectCast((If(f, form)).Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Adds a storey row (+) and gives it a model file, as the row's file dialog does.</summary>
    Sub AddStorey(file As String)
        ' Clicks the add button as a user would. The new row is then the grid's last row.
        C(Of Button)("btnAdd").PerformClick()
        Dim grid = C(Of DataGridView)("DataGridView1")
        Dim row = grid.RowCount - 1
        ' An empty name leaves the new row without a model file, which the missing-file test
        ' relies on.
        If file <> "" Then grid.Item("StoreyModelColumn", row).Value = Path.Combine(dir, file)
    End Sub

    ''' <summary>Runs the action while a user answers each message box (in turn) and handles other windows (each time one
    ''' is shown); returns the texts of the message boxes.</summary>
    Function AsUser(action As Action, Optional answers As DialogResult() = Nothing, Optional other As Action(Of Form) = Nothing) As List(Of String)
        ' seen collects message texts in the order the boxes appear. done holds windows already
        ' handled while they stay visible. queue hands out the given answers in order, and is
        ' empty when none are given.
        Dim seen As New List(Of String), done As New HashSet(Of Form), queue As New Queue(Of DialogResult)(If(answers, {}))
        ' A Windows Forms timer ticks through the message loop. While action runs synchronously,
        ' its ticks arrive only when a modal box or dialog pumps messages, which is exactly when a
        ' user would answer.
        Dim user As New Timer With {.Interval = 100}
        AddHandler user.Tick, Sub()
                                  ' Windows hidden since the last tick are forgotten, so a window
                                  ' that is shown again is handled again.
                                  done.RemoveWhere(Function(f) Not f.Visible)
                                  For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                      ' Skips hidden windows and the main form. HashSet.Add
                                      ' returns False for a window already handled, so each
                                      ' showing is handled once.
                                      If Not f.Visible OrElse f Is form OrElse Not done.Add(f) Then Continue For
                                      If f.GetType().Name = "MessageBoxForm" Then
                                          ' The message text is read from a private field of the
                                          ' message box's window by reflection.
                                          seen.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                          ' Setting DialogResult on a modal window closes it with
                                          ' that result. Once the queue is empty, each further box
                                          ' is answered OK.
                                          f.DialogResult = If(queue.Count > 0, queue.Dequeue(), DialogResult.OK)
                                      ElseIf other IsNot Nothing Then
                                          other(f)
                                      End If
                                  Next
                              End Sub
        user.Start()
        ' The Finally block stops the timer even if action throws, so later steps' boxes are not
        ' answered.
        Try
            action()
        Finally
            user.Stop()
        End Try
        Return seen
    End Function

    Function Generate(Optional answers As DialogResult() = Nothing) As List(Of String)
        ' The name is set before the click, so OK generates to the test folder.
        C(Of TextBox)("tbModelname").Text = target
        Return AsUser(Sub() C(Of Button)("btnOK").PerformClick(), answers)
    End Function

    Shared Function At(d As ModelData, x As Double, y As Double, z As Double) As Integer
        ' Returns the node's 1-based number, matching within a summed absolute difference below
        ' 1e-6. FindIndex gives -1 when nothing matches, so the result is 0. With nodes (0,0,0)
        ' and (6,0,0), At(d,6,0,0) is 2.
        Return d.Nodes.FindIndex(Function(n) Math.Abs(n.X - x) + Math.Abs(n.Y - y) + Math.Abs(n.Z - z) < 0.000001) + 1
    End Function

    Shared Function LineOf(d As ModelData, a As Integer, b As Integer) As Integer
        ' Matches a line in either direction and returns its 1-based number, or 0 when there is
        ' none.
        Return d.Lines.FindIndex(Function(l) l.Node1 = a AndAlso l.Node2 = b OrElse l.Node1 = b AndAlso l.Node2 = a) + 1
    End Function

    <Fact>
    Public Sub BuildsOneModelFromTheStoreyModels()
        Start()
        AddStorey("storey0.axs")
        AddStorey("storey1.axs")

        Dim boxes = Generate()

        ' Both storeys import without questions, so the only box is the success message.
        Assert.Equal({"The model was generated successfully."}, boxes)
        Assert.True(form.IsDisposed)
        Assert.Equal(ELongBoolean.lbTrue, host.App.Visible)
        Dim d = ModelData.Load(target)
        Assert.Equal(ENationalDesignCode.ndcSwiss_SIA26x, d.NationalDesignCode)
        ' Storeys are listed top first.
        Assert.Equal({"Storey 1 z = 3", "Storey 0 z = 0"}, d.Storeys.Select(Function(s) s.ToString()))
        ' The upper slab at 3 m; the wall and the column below it reach down to the ground slab's nodes.
        Assert.Equal(8, d.Nodes.Count)
        ' At returns 0 for a missing node, so each check above zero proves that node exists.
        Assert.All({At(d, 0, 0, 3), At(d, 6, 0, 3), At(d, 6, 4, 3), At(d, 0, 4, 3), At(d, 6, 4, 0)}, Sub(i) Assert.True(i > 0))
        Assert.Equal(3, d.Domains.Count)
        Assert.All(d.Domains, Sub(x) Assert.Equal("stShell", CStr(x.Extra("SurfaceType"))))
        ' The wall is the third domain, which is why every edge connection below refers to domain
        ' 3.
        Dim wall = d.Domains(2)
        Dim top = LineOf(d, At(d, 0, 0, 3), At(d, 6, 0, 3)), bottom = LineOf(d, At(d, 0, 0, 0), At(d, 6, 0, 0))
        ' Both sides are sorted, so only the set of the wall's four boundary lines is compared,
        ' not their order.
        Assert.Equal({top, LineOf(d, At(d, 6, 0, 3), At(d, 6, 0, 0)), bottom, LineOf(d, At(d, 0, 0, 0), At(d, 0, 0, 3))}.OrderBy(Function(i) i), wall.Lines.OrderBy(Function(i) i))
        Assert.Equal(0.25, CDbl(wall.Extra("Thickness")))
        ' Each connection is reduced to "line:Kxx" and sorted as strings. The wall's bottom edge
        ' gets 100000000 and its top edge 10.
        Assert.Equal({$"{bottom}:100000000", $"{top}:10"}, d.EdgeConnections.Select(Function(e) $"{e.Line}:{e.Kxx}").OrderBy(Function(s) s))
        Assert.All(d.EdgeConnections, Sub(e) Assert.Equal(3, e.Domain))
        ' LineOf is 1-based and Lines is 0-based, hence the minus one.
        Dim column = d.Lines(LineOf(d, At(d, 6, 4, 0), At(d, 6, 4, 3)) - 1)
        Assert.Equal(ELineType.ltBeam, column.LineType)
        Assert.Equal({At(d, 6, 4, 0), 1, 1}, {column.Node1, column.MaterialId, column.StartCrossSectionId})
        ' The column's start is hinged about yy and rigid about zz. Its end at 137 is the reverse.
        Assert.Equal({EReleaseType.rtHinged, EReleaseType.rtRigid}, {column.StartReleases.yy.ReleaseType, column.StartReleases.zz.ReleaseType})
        Assert.Equal({EReleaseType.rtRigid, EReleaseType.rtHinged}, {column.EndReleases.yy.ReleaseType, column.EndReleases.zz.ReleaseType})
        ' The column's reference is also 1-based, and its Beta angle is a quarter turn.
        Assert.Equal(Math.PI / 2, d.References(column.Reference - 1).ReferenceData.Beta.Beta)
        ' Supports without stiffness parameters stay (no standard wall or column); the ground storey's are kept.
        Assert.Equal({"Footing", "Plain point support"}, d.NodalSupports.Select(Function(s) s.Name))
        Assert.Equal({"Foundation", "Plain line support"}, d.LineSupports.Select(Function(s) s.Name))
        ' The second nodal support sits on the upper slab's corner at (0,4,3).
        Assert.Equal(At(d, 0, 4, 3), d.NodalSupports(1).Node)
        ' Besides the copy written beside the storey file, the source itself still has its two
        ' line supports.
        Assert.True(File.Exists(Path.Combine(dir, "storey1Kopie.axs")))
        Assert.Equal(2, ModelData.Load(Path.Combine(dir, "storey1.axs")).LineSupports.Count)
    End Sub

    <Fact>
    Public Sub SupportsWithoutStiffnessBecomeWallsWithTheStandardWall()
        Settings.UseStdWall = True
        ' Entered as 180, the wall thickness is read back as 0.18 below.
        Settings.WallThickness = 180
        Settings.WallMaterialName = "C30/37"
        ' All standard-wall settings are set before Start, so they are in place when the form
        ' opens and generates.
        Settings.WallMaterialDesignCode = ENationalDesignCode.ndcSwiss_SIA26x
        Settings.StdWGU = ELongBoolean.lbTrue
        Start()
        AddStorey("storey0.axs")
        AddStorey("storey1.axs")

        Generate()

        Dim d = ModelData.Load(target)
        Assert.Equal({"Foundation"}, d.LineSupports.Select(Function(s) s.Name))
        Dim wall = d.Domains.Single(Function(x) CDbl(x.Extra("Thickness")) = 0.18)
        ' The domain's Material value is 1-based.
        Assert.Equal("C30/37", d.Materials(CInt(wall.Extra("Material")) - 1).Name)
        Dim bottom = LineOf(d, At(d, 6, 4, 0), At(d, 0, 4, 0))
        ' IndexOf plus one turns the wall's list position into the 1-based domain number that edge
        ' connections use.
        Assert.Equal(10.0, d.EdgeConnections.Single(Function(e) e.Domain = d.Domains.IndexOf(wall) + 1 AndAlso e.Line = bottom).Kxx)
    End Sub

    <Fact>
    Public Sub ImportOptionsAreSavedFromTheSettingsForm()
        Start()
        Dim label As String = Nothing
        Dim settingsForm As Action(Of Form) = Sub(f)
                                                  label = C(Of RadioButton)("rbCP_2", f).Text
                                                  C(Of RadioButton)("rbCP_2", f).Checked = True
                                                  C(Of RadioButton)("rbIDC_no", f).Checked = True
                                                  C(Of RadioButton)("rbMLC_no", f).Checked = True
                                                  C(Of ComboBox)("cbCode", f).SelectedIndex = 1
                                                  ' BeginInvoke posts the OK click, so it runs after
                                                  ' this handler returns, inside the settings dialog's
                                                  ' own message loop.
                                                  f.BeginInvoke(Sub() C(Of Button)("btnOK", f).PerformClick())
                                              End Sub
        AsUser(Sub() C(Of Button)("btnSettings").PerformClick(), other:=settingsForm)

        Assert.Equal("do not import", label)
        Assert.Equal(EaxsImportCustomParts.aicpNoCustomParts, CType(Settings.CustomParts, EaxsImportCustomParts))
        Assert.Equal({ELongBoolean.lbFalse, ELongBoolean.lbFalse}, {CType(Settings.IgnoreDesignCode, ELongBoolean), CType(Settings.MergeLoadCases, ELongBoolean)})
        ' cbCode index 1 is stored as the design code setting.
        Assert.Equal(1, CInt(Settings.DesignCode))
        Dim shown As Boolean
        AsUser(Sub() C(Of Button)("btnSettings").PerformClick(), other:=Sub(f)
                                                                          shown = C(Of RadioButton)("rbCP_2", f).Checked AndAlso C(Of RadioButton)("rbIDC_no", f).Checked
                                                                          ' The second opening only reads the saved choices,
                                                                          ' then closes the dialog.
                                                                          f.Close()
                                                                      End Sub)
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub TheStandardWallMaterialIsPickedFromTheLibrary()
        Start()
        Dim picked As String = Nothing
        AsUser(Sub() C(Of Button)("btnSettings").PerformClick(), other:=Sub(f)
                                                                          ' The same handler sees the settings form and the
                                                                          ' material library. It reads the name only on a
                                                                          ' showing of the settings form whose name box is
                                                                          ' filled. An empty box leads to ticking the standard
                                                                          ' wall and opening the library.
                                                                          If TypeOf f Is frmSettings AndAlso C(Of TextBox)("tbWallMaterialName", f).Text <> "" Then
                                                                              picked = C(Of TextBox)("tbWallMaterialName", f).Text
                                                                              f.Close()
                                                                          ElseIf TypeOf f Is frmSettings Then
                                                                              C(Of CheckBox)("cbStdWall", f).Checked = True
                                                                              f.BeginInvoke(Sub() C(Of Button)("btnWallMaterialSelect", f).PerformClick())
                                                                          ElseIf f.Text = "Material library" Then
                                                                              ' The library's first combo box chooses the design
                                                                              ' code and its second the material, in control
                                                                              ' order.
                                                                              Dim boxes = f.Controls.OfType(Of ComboBox)().ToList()
                                                                              boxes(0).SelectedItem = "ndcEuroCode"
                                                                              boxes(1).Text = "C30/37"
                                                                              f.BeginInvoke(Sub() CType(f.AcceptButton, Button).PerformClick())
                                                                          End If
                                                                      End Sub)

        Assert.Equal("C30/37", picked)
        Assert.Equal("C30/37", CStr(Settings.WallMaterialName))
        Assert.Equal(ENationalDesignCode.ndcEuroCode, CType(Settings.WallMaterialDesignCode, ENationalDesignCode))
    End Sub

    <Fact>
    Public Sub AStoreyOfAnotherDesignCodeIsImportedOnlyWhenTheCodeIsIgnored()
        Settings.IgnoreDesignCode = ELongBoolean.lbFalse
        ' With the design code checked at index 1, storey0.axs is refused with an error box and
        ' eurocode.axs is imported.
        Settings.DesignCode = 1
        Start()
        AddStorey("storey0.axs")
        AddStorey("eurocode.axs")

        Dim boxes = Generate()

        Assert.Equal({"Error importing the model " & Path.Combine(dir, "storey0.axs"), "The model was generated successfully."}, boxes)
        Dim d = ModelData.Load(target)
        Assert.Equal(ENationalDesignCode.ndcEuroCode, d.NationalDesignCode)
        Assert.Equal({"Beam"}, d.Lines.Select(Function(l) l.Name))
        Assert.Equal(2, d.Storeys.Count)
    End Sub

    <Fact>
    Public Sub AModelWithNodesAtSeveralHeightsIsImportedOnlyIfTheUserSaysYes()
        Start()
        AddStorey("storey0.axs")
        AddStorey("twolevels.axs")

        ' The first box is answered No. twolevels.axs is then skipped, leaving storey 0 and its
        ' four nodes.
        Dim boxes = Generate({DialogResult.No})

        Assert.Equal("The model twolevels.axs contains nodes at several heights. Import it anyway?", boxes(0))
        Dim d = ModelData.Load(target)
        Assert.Equal({"Storey 0"}, d.Storeys.Select(Function(s) s.Name))
        Assert.Equal(4, d.Nodes.Count)
    End Sub

    <Fact>
    Public Sub EveryStoreyNeedsAModelFileBeforeAnythingIsWritten()
        Start()
        AddStorey("storey0.axs")
        AddStorey("")

        ' Validation stops the run before anything is written, and the form stays open.
        Dim boxes = Generate()

        Assert.Equal({"Please complete the input: every storey needs a model file."}, boxes)
        Assert.False(File.Exists(target))
        Assert.False(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub AHiddenAxisVMClosesWithTheProgramUnlessAModelWasGenerated()
        Start()
        form.Close()
        ' Closing without a generated model leaves AxisVM hidden and set to close when last
        ' released. A successful generation at 271 turns both around.
        Assert.Equal({ELongBoolean.lbFalse, ELongBoolean.lbTrue}, {host.App.Visible, host.App.CloseOnLastReleased})

        Start()
        AddStorey("storey0.axs")
        Generate()
        Assert.Equal({ELongBoolean.lbTrue, ELongBoolean.lbFalse}, {host.App.Visible, host.App.CloseOnLastReleased})
    End Sub

    <Fact>
    Public Sub TheLanguageFollowsTheHostAndTheChoice()
        ' The host's program language is set before Start, so the form opens in German.
        host.App.Model.Data.ProgramLanguage = ELanguage.lngGerman
        Start()
        Assert.Equal({"DE", "Modell generieren"}, {C(Of ComboBox)("cbSprache").Text, C(Of Button)("btnOK").Text})

        ' Index 1 of the language box switches the texts to French.
        C(Of ComboBox)("cbSprache").SelectedIndex = 1

        Assert.Equal({"Générer le modèle", "Nom"}, {C(Of Button)("btnOK").Text, C(Of DataGridView)("DataGridView1").Columns("StoreyNameColumn").HeaderText})
    End Sub

    <Fact>
    Public Sub InfoShowsTheProgramsNameVersionAndReleaseNotes()
        Start()
        C(Of Button)("btnInfo").PerformClick()

        ' The info window is found among the open forms right after the click, so it is not shown
        ' modally.
        Dim info = Application.OpenForms.OfType(Of Welravik.Apps.Core.AppInfoForm)().Single()
        Assert.Equal({"2D3", "0.0.0.0"}, {C(Of Label)("lblAppName", info).Text, C(Of Label)("lblVersion", info).Text})
        Dim notes As String() = Nothing
        AsUser(Sub() C(Of Button)("BtnReleases", info).PerformClick(), other:=Sub(f)
                                                                                  If Not TypeOf f Is Welravik.Apps.Core.ReleaseNotesForm Then Return
                                                                                  notes = C(Of ListBox)("ListBox1", f).Items.Cast(Of String)().ToArray()
                                                                                  f.Close()
                                                                              End Sub)
        Assert.Equal({"Version 1.0: builds one 3D model from the 2D models of the storeys."}, notes)
        info.Owner.Close()
        info.Close()
    End Sub

    <Fact>
    Public Sub WithoutALicenceTheProgramShowsTheNoticeAndEnds()
        Dim notice As String = Nothing
        ' The program's entry point is invoked with no arguments. The notice window's title is
        ' recorded and the window closed.
        AsUser(Sub() GetType(FrmMain).Assembly.EntryPoint.Invoke(Nothing, Nothing), other:=Sub(f)
                                                                                             If TypeOf f Is frmDemoLink Then notice = f.Text : f.Close()
                                                                                         End Sub)

        Assert.Equal("Invalid licence", notice)
        ' AxApp stays Nothing and the host stays hidden, so AxisVM was never taken over.
        Assert.Null(AxisVMVariables.AxApp)
        Assert.Equal(ELongBoolean.lbFalse, host.App.Visible)
    End Sub
End Class
