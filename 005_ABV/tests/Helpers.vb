Imports System.IO
Imports System.Reflection
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The host with the test slab, the part's menu entry, and the part's main form as the plug-in drives it.</summary>
Friend Module Helpers
    Public ReadOnly Bin As String = Path.GetDirectoryName(New Uri(GetType(Helpers).Assembly.CodeBase).LocalPath)
    ReadOnly Part As Assembly = GetType(ABV.frmMain).Assembly

    ''' <summary>The stand-in host with Data/slab.json (changed by edit first, saved as its own file) opened.</summary>
    Public Function OpenHost(Optional edit As Action(Of ModelData) = Nothing) As MainForm
        Dim data = ModelData.Load(Path.Combine(Bin, "Data", "slab.json"))
        If edit IsNot Nothing Then edit(data)
        Dim file = Path.Combine(Path.GetTempPath(), "abv-" & Guid.NewGuid().ToString("N") & ".json")
        data.Save(file, True)
        Dim host As New MainForm(Program.Start())
        host.Open(file)
        Return host
    End Function

    ''' <summary>The part's entry in the host's Plug-ins menu (loader 013, v2_3 plug-in).</summary>
    Public Function MenuEntry(host As MainForm) As ToolStripItem
        Return host.PluginsMenu.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text.Trim() = "ABV")
    End Function

    ''' <summary>A field of the part's module SharedVariables.</summary>
    Public Property Shared_(name As String) As Object
        Get
            Return Part.GetType("ABV.SharedVariables").GetField(name).GetValue(Nothing)
        End Get
        Set(value As Object)
            Part.GetType("ABV.SharedVariables").GetField(name).SetValue(Nothing, value)
        End Set
    End Property

    Public Function Run(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    ''' <summary>
    ''' The main form as the plug-in holds it after Setup and a passed licence check. Setup runs as the plug-in runs it
    ''' (units, language, licence check), on fresh user settings unless asked otherwise; its check refuses (the stand-in has no licence) and closes
    ''' that form. Behind the check the plug-in goes on with its steps after the check: here on a form prepared alike.
    ''' </summary>
    Public Function Prepared(host As MainForm, user As User, Optional fresh As Boolean = True) As ABV.frmMain
        If fresh Then
            ' Mono's settings provider resets only values it has read in this process: read one first.
            Dim settings = Part.GetType("ABV.My.MySettings").GetProperty("Default").GetValue(Nothing)
            settings.GetType().GetProperty("ResetSettings").GetValue(settings)
            Run(settings, "Reset")
        End If
        user.On("frmMsgNoLicense", Sub(m) m.Close())
        ABV.AxisVMVariables.AxApp = host.App
        Dim refused As New ABV.frmMain()
        refused.Setup()
        Assert.True(refused.IsDisposed)
        Assert.True(CBool(Shared_("DEMOVERSION")))
        Shared_("DEMOVERSION") = False
        ABV.AxisVMVariables.AxApp = host.App
        ABV.AxisVMVariables.InitiateAxisVMVariables()
        Dim f As New ABV.frmMain()
        f.ChangeAllnud()
        Run(f, "ChangeLanguage", Shared_("Resourcelang"))
        Ctl(Of DataGridView)(f, "GridReinfParams").DefaultCellStyle.Font = New Font("Segoe UI", 9)
        For Each c In {"ColumnDiameter", "ColumnSpacing", "clAs"}
            Ctl(Of DataGridView)(f, "GridReinfParams").Columns(c).ValueType = GetType(Integer)
        Next
        host.App.Visible = AxisVM.ELongBoolean.lbTrue
        Run(f, "LoadMySettingData")
        Shared_("UserResult") = ABV.EUserResult.eurNothing
        f.GetType().GetField("Setupdone", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, True)
        Return f
    End Function

    ''' <summary>The plug-in's dialog loop (Execute after Setup): the form again after each selection in the model.</summary>
    Public Sub RunDialog(f As ABV.frmMain)
        Do While CType(Shared_("UserResult"), ABV.EUserResult) <> ABV.EUserResult.eurOK
            f.ShowDialog()
            If CType(Shared_("UserResult"), ABV.EUserResult) = ABV.EUserResult.eurSelect Then
                ABV.AxisVMVariables.AxModel.StartModalSelection("", AxisVM.ELongBoolean.lbTrue, ChrW(17))
                Shared_("UserResult") = ABV.EUserResult.eurAfterSelect
            End If
        Loop
    End Sub

    ''' <summary>A control of a form by name (its field, so also on a tab page that is not shown).</summary>
    Public Function Ctl(Of T As Control)(f As Control, name As String) As T
        Dim p = f.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        If p IsNot Nothing Then Return CType(p.GetValue(f), T)
        Return CType(f.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Ticks the offered items (0-based) of the selection dialog and confirms.</summary>
    Public Sub Tick(d As Form, ParamArray items() As Integer)
        Dim s = DirectCast(d, SelectionDialog)
        For Each i In items
            s.List.SetItemChecked(i, True)
        Next
        s.Ok.PerformClick()
    End Sub

    ''' <summary>The form after the slab of the test model is selected: handler sees the form shown again.</summary>
    Public Sub AfterSelection(user As User, handler As Action(Of Form))
        Dim shown = 0
        user.On("frmMain", Sub(m)
                               shown += 1
                               If shown = 1 Then Ctl(Of Button)(m, "Button1").PerformClick() Else handler(m)
                           End Sub)
        user.On("SelectionDialog", Sub(d) Tick(d, 0))
    End Sub

    ''' <summary>The area of a polygon of actual reinforcement (in its plane z = const).</summary>
    Public Function Area(r As ActualReinforcementData) As Double
        Dim p = r.Polygon
        Return Math.Abs(Enumerable.Range(0, p.Count).Sum(Function(i) p(i)(0) * p((i + 1) Mod p.Count)(1) - p((i + 1) Mod p.Count)(0) * p(i)(1))) / 2
    End Function

    ''' <summary>One layer's zones: each rebar with the area it covers, in name order ("Ø10/200 cover 30: 8 ...").</summary>
    Public Function Layer(r As IEnumerable(Of ActualReinforcementData), pick As Func(Of ActualReinforcementData, RebarData)) As String
        Return String.Join(" ", r.Where(Function(x) pick(x) IsNot Nothing).GroupBy(Function(x) pick(x).ToString()).OrderBy(Function(g) g.Key).Select(Function(g) g.Key & ": " & g.Sum(Function(x) Area(x))))
    End Function

    ''' <summary>The mesh list shown, with the columns of the layout that the radio button (re)chooses.</summary>
    Public Sub ShowMeshes(m As Form, layout As String)
        Ctl(Of TabControl)(m, "tcMain").SelectedIndex = 1
        Application.DoEvents()
        Ctl(Of RadioButton)(m, If(layout = "rbDifferentXY", "rbDifferentEach", "rbDifferentXY")).Checked = True
        Ctl(Of RadioButton)(m, layout).Checked = True
    End Sub

    ''' <summary>A mesh row of the admissible reinforcement (diameter and spacing in mm) for all layers, in every layout.</summary>
    Public Sub AddMesh(f As ABV.frmMain, d As Integer, s As Integer)
        Dim g = Ctl(Of DataGridView)(f, "GridReinfParams")
        g.Rows.Add(1)
        Dim r = g.Rows(g.RowCount - 1)
        r.Cells("ColumnDiameter").Value = d
        r.Cells("ColumnSpacing").Value = s
        For Each c In {"ColumnOptionAll", "ColumnOptionTop", "ColumnOptionBottom", "ColumnOptionX", "ColumnOptionY", "ColumnOptionXTop", "ColumnOptionXBottom", "ColumnOptionYTop", "ColumnOptionYBottom"}
            r.Cells(c).Value = True
        Next
    End Sub
End Module

''' <summary>The part's defaults for the user (tests/User.vb): the part's form is handed over once its Shown
''' handler is through (UserResult back at eurOK), and disposed at the end.</summary>
Partial Friend NotInheritable Class User
    Private Sub Init()
        Ready = Function(f) Not TypeOf f Is ABV.frmMain OrElse CType(Shared_("UserResult"), ABV.EUserResult) = ABV.EUserResult.eurOK
    End Sub

    Private Sub CleanUp()
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) TypeOf x Is ABV.frmMain).ToList()
            f.Dispose()
        Next
    End Sub
End Class
