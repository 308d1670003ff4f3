Imports System.IO
Imports System.Reflection
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The host with a test model, its menu entries, and what the user does in the part's dialogs.</summary>
Friend Module Helpers
    Public ReadOnly Bin As String = Path.GetDirectoryName(New Uri(GetType(Helpers).Assembly.CodeBase).LocalPath)

    ''' <summary>The stand-in host with Data/building.json (changed by edit first, saved as its own file) opened.</summary>
    Public Function OpenHost(Optional edit As Action(Of ModelData) = Nothing) As MainForm
        Dim data = ModelData.Load(Path.Combine(Bin, "Data", "building.json"))
        If edit IsNot Nothing Then edit(data)
        Dim file = Path.Combine(Path.GetTempPath(), "ers-" & Guid.NewGuid().ToString("N") & ".json")
        data.Save(file, True)
        Dim host As New MainForm(Program.Start())
        host.Open(file)
        Return host
    End Function

    ''' <summary>The part's entry in the host's Plug-ins menu (loader 013, v2_3 plug-in).</summary>
    Public Function MenuEntry(host As MainForm) As ToolStripItem
        Return host.PluginsMenu.DropDownItems.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Ersatzkraftverfahren")
    End Function

    Public Function Ctl(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True).Single(), T)
    End Function

    Public Sub Check(tree As TreeView, text As String)
        tree.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = text).Checked = True
    End Sub

    ''' <summary>The part's form is turned to its vibration tab (which asks for the analysis); seen again, then does the rest.</summary>
    Public Sub OnVibrationTab(user As User, rest As Action(Of Form))
        user.On("ErsatzKraftMaske", Sub(f)
                                        If Not Ctl(Of TabControl)(f, "TabControl2").SelectedTab.Name = "TabPageSchwin" Then
                                            Ctl(Of TabControl)(f, "TabControl1").SelectedTab = Ctl(Of TabPage)(f, "TabPage2")
                                            Ctl(Of TabControl)(f, "TabControl2").SelectedTab = Ctl(Of TabPage)(f, "TabPageSchwin")
                                            Return
                                        End If
                                        rest(f)
                                    End Sub)
    End Sub

    Public Sub Click(tree As TreeView, node As TreeNode)
        GetType(TreeView).GetMethod("OnNodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tree, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0)})
    End Sub

    ''' <summary>Rows of a ListView as "col1|col2|...".</summary>
    Public Function Rows(list As ListView) As List(Of String)
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(list.Columns.Count).Select(Function(s) s.Text))).ToList()
    End Function

    ''' <summary>The loads of the named load case: type, element and values.</summary>
    Public Function LoadsOf(host As MainForm, caseName As String) As List(Of String)
        Dim d = host.App.Model.Data
        Dim index = d.LoadCases.FindIndex(Function(c) c.Name = caseName) + 1
        Return d.Loads.Where(Function(l) l.LoadCase = index).Select(Function(l) l.Type & " " & l.Id & ": " & String.Join(" ", l.Values.Select(Function(v) v.ToString("0.####", Globalization.CultureInfo.InvariantCulture)))).ToList()
    End Function

    ''' <summary>Runs the part from the menu (or from item) with the worked example's inputs (load case G, user period t)
    ''' and what prepare sets; returns the table of storey forces the part shows, which is closed after atTable.</summary>
    Public Function Compute(host As MainForm, user As User, Optional t As String = "0.3", Optional prepare As Action(Of Form) = Nothing, Optional atTable As Action(Of Form) = Nothing, Optional item As ToolStripItem = Nothing) As List(Of String)
        Dim table As New List(Of String)
        user.On("ErsatzKraftMaske", Sub(f)
                                        Check(Ctl(Of TreeView)(f, "tvSLastfaelle"), "G")
                                        If prepare IsNot Nothing Then prepare(f)
                                        Ctl(Of TextBox)(f, "tbTx_Benutzer").Text = t
                                        Ctl(Of TextBox)(f, "tbTy_Benutzer").Text = t
                                        Ctl(Of Button)(f, "btnOK").PerformClick()
                                    End Sub)
        user.On("LastenMaske", Sub(f)
                                   table.AddRange(Rows(Ctl(Of ListView)(f, "LastList")))
                                   If atTable IsNot Nothing Then atTable(f)
                                   If f.Visible Then Ctl(Of Button)(f, "btnSchliessen").PerformClick()
                               End Sub)
        Assert.Equal(0, host.Run(If(item, MenuEntry(host))))
        user.Done()
        Return table
    End Function

    ''' <summary>"cmd" as the Support button starts it: a script on PATH that records its arguments.</summary>
    Public Function ShellLog() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "ers-tests-bin")
        Dim script = Path.Combine(dir, "cmd")
        If Not File.Exists(script) Then
            Directory.CreateDirectory(dir)
            File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""cmd $*"" >> """ & Path.Combine(dir, "shell.log") & """" & vbLf)
            Process.Start("chmod", "+x """ & script & """").WaitForExit()
        End If
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(dir) Then Environment.SetEnvironmentVariable("PATH", dir & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return Path.Combine(dir, "shell.log")
    End Function
End Module

''' <summary>The part's defaults for the user (tests/User.vb): errors of the WinForms thread are recorded too, and
''' only what is left open fails; the Word stand-in's windows are closed at the end.</summary>
Partial Friend NotInheritable Class User
    Private Sub Init()
        ErrorsFail = False
        AddHandler Application.ThreadException, AddressOf OnError
    End Sub

    Private Sub OnError(sender As Object, e As Threading.ThreadExceptionEventArgs)
        Errors.Add(e.Exception)
    End Sub

    Private Sub CleanUp()
        RemoveHandler Application.ThreadException, AddressOf OnError
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Word").ToList()
            f.Close()
        Next
    End Sub
End Class
