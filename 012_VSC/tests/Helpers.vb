Imports System.IO
Imports System.Reflection
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The host with the test model, the part's menu entry, and its form behind the licence check.</summary>
Friend Module Helpers
    Public ReadOnly Bin As String = Path.GetDirectoryName(New Uri(GetType(Helpers).Assembly.CodeBase).LocalPath)

    ''' <summary>The stand-in host with Data/slab.json (changed by edit first, saved as a file of its own) opened.</summary>
    Public Function OpenHost(Optional edit As Action(Of ModelData) = Nothing) As MainForm
        Dim data = ModelData.Load(Path.Combine(Bin, "Data", "slab.json"))
        If edit IsNot Nothing Then edit(data)
        Dim file = Path.Combine(Path.GetTempPath(), "vsc-" & Guid.NewGuid().ToString("N") & ".json")
        data.Save(file, True)
        Dim host As New MainForm(Program.Start())
        host.Open(file)
        Return host
    End Function

    Public Function MenuEntry(host As MainForm) As ToolStripItem
        Return host.PluginsMenu.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text.Trim() = "Ersatz-Hohlkörperdecke")
    End Function

    Public Function Ctl(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' The plug-in's form as it stands behind its licence check. The menu click runs as the host runs it: the form's Load
    ''' checks the licence, which the stand-in refuses (the form closes), and then reads the selected slabs. Behind the check
    ''' the plug-in goes on with that form: a new form, joined to the model the same way, takes over what Load read.
    ''' </summary>
    Public Function BehindCheck(host As MainForm, user As User) As VSC.MainMask
        Dim refused As VSC.MainMask = Nothing
        user.On("MainMask", Sub(x) Throw New Exception("the form must not open without a licence"))
        user.Seen = Sub(x) If TypeOf x Is VSC.MainMask Then refused = DirectCast(x, VSC.MainMask)
        Assert.Equal(0, New VSC.AxisVMPluginFunctions().MenuItemClick_v2(host.App))
        Assert.Equal(VSC.Translation.GetText("NoLicense", VSC.MainMask.ResourceEnding), user.Messages.Single())
        user.Messages.Clear()
        user.Seen = Nothing
        Dim f As New VSC.MainMask
        f.InitializeAxisVM(host.App)
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(Form).GetEvent("Load").RemoveEventHandler(f, [Delegate].CreateDelegate(GetType(EventHandler), f, GetType(VSC.MainMask).GetMethod("Form1_Load", flags)))
        For Each name In {"NumberOfSelectedDomains", "SelectedSlabsIds"}
            Dim fi = GetType(VSC.MainMask).GetField(name, flags)
            fi.SetValue(f, fi.GetValue(refused))
        Next
        f.LoadTexts()
        Return f
    End Function

    ''' <summary>The form behind the licence check as the user works in it (act), then closed.</summary>
    Public Sub Dialog(host As MainForm, user As User, act As Action(Of Form))
        Dim f = BehindCheck(host, user)
        user.On("msgBoxHinweis", Sub(m) Ctl(Of Button)(m, "Button1").PerformClick())
        user.On("MainMask", Sub(m)
                                act(m)
                                m.Close()
                            End Sub)
        f.ShowDialog()
        user.Done()
    End Sub

    ''' <summary>"Check slab" with the result as surface elements (fe) or as background layers.</summary>
    Public Sub CheckSlab(m As Form, fe As Boolean)
        Ctl(Of RadioButton)(m, If(fe, "rbFE", "rbHF")).Checked = True
        Ctl(Of Button)(m, "btnStart").PerformClick()
    End Sub

    Public Function Surfaces(host As MainForm) As String
        Return String.Join(" ", host.App.Model.Data.Surfaces.Select(Function(s) s.Name & ":" & s.Material & "/" & s.Domain))
    End Function
End Module

''' <summary>The part's defaults for the user (tests/User.vb): the host's window is left alone; a form whose handler
''' failed is closed.</summary>
Partial Friend NotInheritable Class User
    Private Sub Init()
        Skip = Function(f) TypeOf f Is MainForm
        CloseOnError = True
    End Sub
End Class
