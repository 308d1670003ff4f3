Imports System.IO
Imports System.Reflection
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The host with the test model, the part's menu entry, and the part's dialog as the plug-in drives it.</summary>
Friend Module Helpers
    Public ReadOnly Bin As String = Path.GetDirectoryName(New Uri(GetType(Helpers).Assembly.CodeBase).LocalPath)

    ''' <summary>The stand-in host with Data/building.json (changed by edit first, saved as its own file) opened.</summary>
    Public Function OpenHost(Optional edit As Action(Of ModelData) = Nothing) As MainForm
        ' The part's saved options as a first start sees them (every option change is saved). Each is set, so that
        ' Mono's settings store writes them all (it writes options never read as empty, which then fail to convert).
        Dim settings = CType(GetType(VirtualBeamsSectionSegments).Assembly.GetType("RENVEFEN.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        For Each s As Configuration.SettingsProperty In settings.Properties
            settings(s.Name) = ComponentModel.TypeDescriptor.GetConverter(s.PropertyType).ConvertFromInvariantString(CStr(s.DefaultValue))
        Next
        settings.Save()
        Dim data = ModelData.Load(Path.Combine(Bin, "Data", "building.json"))
        If edit IsNot Nothing Then edit(data)
        Dim file = Path.Combine(Path.GetTempPath(), "renvefen-" & Guid.NewGuid().ToString("N") & ".json")
        data.Save(file, True)
        Dim host As New MainForm(Program.Start())
        host.Open(file)
        Return host
    End Function

    Public Function MenuEntry(host As MainForm) As ToolStripItem
        Return host.PluginsMenu.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text.Trim() = "Virtual beams and section segments")
    End Function

    Public Function Ctl(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' The dialog as the plug-in holds it after Setup and a passed licence check. Setup runs as the plug-in runs it
    ''' (host, model, language, saved options, update check, undo point); its licence check refuses (the stand-in has
    ''' no licence): the demo flag is set and the form closed. Behind the check the flag stays as it was (off) and the
    ''' dialog goes on with what Setup prepared: a new form takes over that state and unlocks its mask.
    ''' </summary>
    Public Function Prepared(host As MainForm) As VirtualBeamsSectionSegments
        AxisVMVariables.DemoVersion = False
        Dim refused As New VirtualBeamsSectionSegments
        refused.Setup(host.App)
        Assert.True(AxisVMVariables.DemoVersion AndAlso refused.IsDisposed)
        AxisVMVariables.DemoVersion = False
        Dim f As New VirtualBeamsSectionSegments
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly
        For Each fi In GetType(VirtualBeamsSectionSegments).GetFields(flags)
            If Not GetType(ComponentModel.IComponent).IsAssignableFrom(fi.FieldType) AndAlso fi.FieldType IsNot GetType(ComponentModel.IContainer) Then fi.SetValue(f, fi.GetValue(refused))
        Next
        For Each p In GetType(VirtualBeamsSectionSegments).GetProperties(flags).Where(Function(x) GetType(Control).IsAssignableFrom(x.PropertyType))
            Dim a = CType(p.GetValue(refused), Control), b = CType(p.GetValue(f), Control)
            If TypeOf a Is ComboBox Then
                Dim ca = CType(a, ComboBox), cb = CType(b, ComboBox)
                cb.Items.Clear()
                cb.Items.AddRange(ca.Items.Cast(Of Object)().ToArray())
                cb.SelectedIndex = ca.SelectedIndex
            ElseIf TypeOf a Is TabControl Then
                CType(b, TabControl).SelectedIndex = CType(a, TabControl).SelectedIndex
            Else
                b.Text = a.Text
            End If
            If TypeOf a Is RadioButton AndAlso CType(a, RadioButton).Checked Then CType(b, RadioButton).Checked = True
            If TypeOf a Is CheckBox Then CType(b, CheckBox).Checked = CType(a, CheckBox).Checked
        Next
        f.Text = refused.Text
        f.EnableMask()
        Return f
    End Function

    ''' <summary>The plug-in's dialog loop (MenuItemClick_v2 after Setup): the dialog again after each selection in the model.</summary>
    Public Sub RunDialog(f As VirtualBeamsSectionSegments)
        f.UserResult = eUserResult.eurNothing
        Do Until f.UserResult = eUserResult.eurOK Or f.UserResult = eUserResult.eurCancel
            f.ShowDialog()
            If f.UserResult = eUserResult.eurSelect Then
                f.UserResult = If(AxisVMVariables.AxisModel.StartModalSelection("", 1, ChrW(17)) > 0, eUserResult.eurAfterSelect, eUserResult.eurSelect)
            End If
        Loop
    End Sub

    ''' <summary>Runs the dialog behind the licence check: act works in it (on the tab it selects), then it is closed.</summary>
    Public Sub Work(host As MainForm, user As User, act As Action(Of Form))
        user.On("msgboxL1", Sub(f) Ctl(Of Button)(f, "Button1").PerformClick())
        user.On("VirtualBeamsSectionSegments", Sub(f)
                                                   act(f)
                                                   If f.Visible Then f.Close()
                                               End Sub)
        RunDialog(Prepared(host))
        user.Done()
    End Sub

    ''' <summary>Presses Set on the selected tab and waits until the run (the section segments of walls run in a
    ''' background worker) has ended.</summary>
    Public Sub SetAndWait(f As Form)
        Dim setButton = Ctl(Of Button)(f, "BtnSet")
        setButton.PerformClick()
        Dim clock = Stopwatch.StartNew()
        Do Until (setButton.Visible OrElse Not f.Visible) AndAlso Not AxisVMVariables.booRunningSection OrElse clock.Elapsed.TotalSeconds > 30
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub SelectTab(f As Form, wallsOrSlabs As String, Optional page As String = Nothing)
        Ctl(Of TabControl)(f, "TabControlWallSlab").SelectedTab = Ctl(Of TabPage)(f, wallsOrSlabs)
        If page IsNot Nothing Then Ctl(Of TabControl)(f, "TabControlVBorSEG").SelectedTab = Ctl(Of TabPage)(f, page)
    End Sub

    Public Sub Check(f As Form, name As String)
        Ctl(Of RadioButton)(f, name).PerformClick()
        Ctl(Of RadioButton)(f, name).Checked = True
    End Sub

    Public Function F3(v As Double) As String
        Return v.ToString("0.###", Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Function Pt(x As AxisVM.RPoint3d) As String
        Return F3(x.x) & " " & F3(x.y) & " " & F3(x.z)
    End Function

    ''' <summary>The section segments of the model: name, start and end point.</summary>
    Public Function Sections(host As MainForm) As List(Of String)
        Return host.App.Model.Data.Sections.Select(Function(s) s.Name & ": " & Pt(s.Section.P) & " / " & Pt(s.Section.SegmentEndP)).ToList()
    End Function

    ''' <summary>A stand-in of the derived class T on the same model as the host's one given (to play a host call that fails).</summary>
    Public Function Derived(Of T As Class)(original As Object) As T
        Dim o = StandIns.StandIn.[New](Of T)()
        Dim model = original.GetType().GetField("Model", BindingFlags.NonPublic Or BindingFlags.Instance)
        model.SetValue(o, model.GetValue(original))
        Return o
    End Function

    ''' <summary>The virtual beams of the model: name and domains.</summary>
    Public Function Beams(host As MainForm) As List(Of String)
        Return host.App.Model.Data.VirtualBeams.Select(Function(v) v.Name & ": " & String.Join(" ", v.Domains)).ToList()
    End Function
End Module

''' <summary>The part's defaults for the user (tests/User.vb): a form whose handler failed is closed.</summary>
Partial Friend NotInheritable Class User
    Private Sub Init()
        CloseOnError = True
    End Sub
End Class
