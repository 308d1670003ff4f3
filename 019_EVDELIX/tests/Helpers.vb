Imports System.IO
Imports System.Reflection
Imports AxisVMHost
Imports EVDELIX
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The host with the test model, the part's menu entry, and the part's forms as the plug-in drives them.</summary>
Friend Module Helpers
    Public ReadOnly Bin As String = Path.GetDirectoryName(New Uri(GetType(Helpers).Assembly.CodeBase).LocalPath)

    ''' <summary>The stand-in host with Data/walls.json (changed by edit first, saved as its own file) opened.</summary>
    Public Function OpenHost(Optional edit As Action(Of ModelData) = Nothing) As MainForm
        Dim data = ModelData.Load(Path.Combine(Bin, "Data", "walls.json"))
        If edit IsNot Nothing Then edit(data)
        Dim file = Path.Combine(Path.GetTempPath(), "evdelix-" & Guid.NewGuid().ToString("N") & ".json")
        data.Save(file, True)
        Dim host As New MainForm(Program.Start())
        host.Open(file)
        Return host
    End Function

    ''' <summary>The part's entry in the host's Plug-ins menu (loader 013, v2_3 plug-in).</summary>
    Public Function MenuEntry(host As MainForm) As ToolStripItem
        Return host.PluginsMenu.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text.Trim() = "Bemessung von Erdbebenwänden")
    End Function

    Public Function Ctl(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True).Single(), T)
    End Function

    Public Function Tree(f As Form) As List(Of String)
        Return Ctl(Of TreeView)(f, "TreeView1").Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text & ": " & String.Join(" | ", n.Nodes.Cast(Of TreeNode)().Select(Function(c) c.Text.Trim() & " #" & c.Name))).ToList()
    End Function

    ''' <summary>
    ''' The wall definition dialog as the plug-in holds it after Setup and a passed licence check. Setup runs as the
    ''' plug-in runs it (connect, language, hinged walls, clamping level, storeys); its licence check refuses (the
    ''' stand-in has no licence), which closes that form. Behind the check the plug-in goes on with the form Setup
    ''' prepared: a new form takes over that state.
    ''' </summary>
    Public Function Prepared(host As MainForm) As WallDefinition
        ClassAxisVMVariables.AxisApp = host.App
        ClassAxisVMVariables.LicenseOK = True      ' its value at the plug-in's first load, before any check
        Dim refused As New WallDefinition
        refused.Setup()
        Assert.False(ClassAxisVMVariables.LicenseOK)
        Assert.Equal(ClassAxisVMVariables.EUserResult.eurCancel, ClassAxisVMVariables.UserResult)
        Dim f As New WallDefinition
        Dim fields = GetType(WallDefinition).GetFields(BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
        Ctl(Of ComboBox)(f, "cbSprache").SelectedItem = CStr(fields.Single(Function(x) x.Name = "ResourceEnding").GetValue(refused)).Substring(1)
        Ctl(Of TextBox)(f, "tbEH").Text = CStr(ClassAxisVMVariables.Einspannhorizont)
        For Each fi In fields
            If Not GetType(ComponentModel.IComponent).IsAssignableFrom(fi.FieldType) AndAlso fi.FieldType IsNot GetType(ComponentModel.IContainer) Then fi.SetValue(f, fi.GetValue(refused))
        Next
        ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurNothing
        Return f
    End Function

    ''' <summary>The plug-in's dialog loop (MenuItemClick_v2 after Setup): the dialog again after each selection in the model.</summary>
    Public Sub RunDialog(f As WallDefinition)
        Do While ClassAxisVMVariables.UserResult <> ClassAxisVMVariables.EUserResult.eurOK And ClassAxisVMVariables.UserResult <> ClassAxisVMVariables.EUserResult.eurCancel
            f.ShowDialog()
            Select Case ClassAxisVMVariables.UserResult
                Case ClassAxisVMVariables.EUserResult.eurSelectDomain
                    ClassAxisVMVariables.AxisModel.StartModalSelection("", AxisVM.ELongBoolean.lbTrue, ChrW(17))
                    ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurAfterSelectDomain
                Case ClassAxisVMVariables.EUserResult.eurSelectNodesHoriz
                    ClassAxisVMVariables.AxisModel.StartModalSelection("", AxisVM.ELongBoolean.lbTrue, ChrW(1))
                    ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurAfterSelectNodesHoriz
            End Select
        Loop
    End Sub

    ''' <summary>
    ''' The design of wall 1: walls loaded from the model, OK, capacity design (Yes) or elastic design (No), the wall's
    ''' button in the wall list; act works in its design form, which is then closed with the list (or the list is left to act).
    ''' </summary>
    Public Sub Design(host As MainForm, user As User, capacity As Boolean, act As Action(Of frmBemessung), Optional closeList As Boolean = True)
        user.Answer = Function(t) If(t.StartsWith("Kapazit"), If(capacity, "Yes", "No"), Nothing)
        user.On("WallDefinition", Sub(w)
                                      Ctl(Of Button)(w, "btnWandErk").PerformClick()
                                      Ctl(Of Button)(w, "btnWallBem").PerformClick()
                                  End Sub)
        user.On("WallList", Sub(w) ClickCell(Ctl(Of DataGridView)(w, "dgWall"), 0, 0))
        user.On("frmBemessung", Sub(b)
                                    Dim list = b.Owner
                                    act(DirectCast(b, frmBemessung))
                                    b.Close()
                                    If closeList Then list.Close()
                                End Sub)
        RunDialog(Prepared(host))
        user.Done()
    End Sub

    ''' <summary>The forces of the capacity design case (load combination "Erdbeben") and reinforcement that passes
    ''' the plastic zone checks: per wall end 4 ø20 every 150 mm, web ø10 every 150 mm.</summary>
    Public Sub Seismic(b As Form)
        Ctl(Of ComboBox)(b, "cb_LastTypeToRead").SelectedIndex = 1
        Ctl(Of ComboBox)(b, "cb_Lastitem").SelectedIndex = 1
        Ctl(Of TextBox)(b, "tb_dr").Text = "20"
        Ctl(Of TextBox)(b, "tb_sr").Text = "150"
        Ctl(Of TextBox)(b, "tb_sw").Text = "150"
    End Sub

    Public Function Cells(b As Form) As String
        Dim dg = Ctl(Of DataGridView)(b.Owner, "dgWall")
        Return String.Join(" ", Enumerable.Range(1, 3).Select(Function(i) Mark(dg.Rows(0).Cells(i).Value)))
    End Function

    Public Function Row(g As DataGridView, r As Integer, ParamArray columns() As String) As String
        Return String.Join(" ", columns.Select(Function(c) CStr(g.Rows(r).Cells(c).Value)))
    End Function

    Public Sub Tick(d As SelectionDialog, ParamArray items() As Integer)
        For Each i In items
            d.List.SetItemChecked(i, True)
        Next
        d.Ok.PerformClick()
    End Sub

    ''' <summary>Raises a click on a cell's content (the wall list's buttons and check boxes).</summary>
    Public Sub ClickCell(grid As DataGridView, column As Integer, row As Integer)
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(column, row)})
    End Sub

    ''' <summary>What an image in the wall list shows: "check" (the green tick), "not_check" (the red cross), "grey", "white" or "".</summary>
    Public Function Mark(value As Object) As String
        Dim b = TryCast(value, Bitmap)
        If b Is Nothing Then Return ""
        Dim colours = Enumerable.Range(0, b.Width * b.Height).Select(Function(i) b.GetPixel(i Mod b.Width, i \ b.Width).ToArgb()).Distinct().ToList()
        If colours.Contains(Color.FromArgb(0, 150, 0).ToArgb()) Then Return "check"
        If colours.Contains(Color.FromArgb(220, 20, 40).ToArgb()) Then Return "not_check"
        Return If(colours.Contains(Color.FromArgb(211, 211, 211).ToArgb()), "grey", "white")
    End Function

    ''' <summary>The points of a chart's series as "x,y" (the chart replacement keeps them internal).</summary>
    Public Function Points(s As DataVisualization.Charting.Series) As String
        Dim t = GetType(DataVisualization.Charting.DataPoint)
        Dim x = t.GetField("XValue", BindingFlags.NonPublic Or BindingFlags.Instance), y = t.GetField("YValues", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return String.Join(" ", s.Points.Select(Function(p) Math.Round(CDbl(x.GetValue(p)), 2) & "," & Math.Round(CType(y.GetValue(p), Double())(0), 2)))
    End Function

    Public Function Label(f As Control, name As String) As String
        Return Ctl(Of Label)(f, name).Text
    End Function
End Module

''' <summary>The part's defaults for the user (tests/User.vb): 40 s; the part's forms are disposed at the end.</summary>
Partial Friend NotInheritable Class User
    Private Sub Init()
        Limit = 40
    End Sub

    Private Sub CleanUp()
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) TypeOf x Is frmBemessung OrElse TypeOf x Is WallList OrElse TypeOf x Is WallDefinition).ToList()
            f.Dispose()
        Next
    End Sub
End Class
