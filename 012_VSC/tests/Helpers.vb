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

''' <summary>Plays the user: a timer (it ticks inside every modal loop) hands each form that becomes visible and usable to
''' the handler for its class name; message boxes are recorded and answered with the button Answer gives (Nothing: OK or
''' Yes). Forms still open after the time limit are closed and listed.</summary>
Friend NotInheritable Class User
    Implements IDisposable
    Private ReadOnly tm As New Timer With {.Interval = 50}
    Private ReadOnly handlers As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly handled As New HashSet(Of Form)
    Private ReadOnly clock As Stopwatch = Stopwatch.StartNew()
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Errors As New List(Of Exception)
    Public ReadOnly Stuck As New List(Of String)
    Public Answer As Func(Of String, String) = Function(t) Nothing
    Public Seen As Action(Of Form)

    Public Sub New()
        AddHandler tm.Tick, AddressOf OnTick
        tm.Start()
    End Sub

    Public Sub [On](formClass As String, handler As Action(Of Form))
        handlers(formClass) = handler
    End Sub

    Public Sub Done()
        If Errors.Count > 0 Then Throw New Xunit.Sdk.XunitException(String.Join(vbLf, Errors.Select(Function(x) x.ToString())))
        If Stuck.Count > 0 Then Throw New Xunit.Sdk.XunitException("Left open: " & String.Join(vbLf, Stuck))
    End Sub

    Private Sub OnTick(sender As Object, e As EventArgs)
        Dim open = Application.OpenForms.Cast(Of Form)().ToList()
        If Seen IsNot Nothing Then open.ForEach(Seen)
        handled.RemoveWhere(Function(x) Not open.Contains(x) OrElse Not x.Visible)
        For Each f In open.Where(Function(x) x.Visible AndAlso x.Enabled AndAlso Not TypeOf x Is MainForm)
            If clock.Elapsed.TotalSeconds > 60 Then
                Stuck.Add(f.GetType().Name & " '" & f.Text & "' " & String.Join(" / ", Messages))
                f.Close()
                Continue For
            End If
            If Not handled.Add(f) Then Continue For
            Dim name = f.GetType().Name
            If name = "MessageBoxForm" Then
                Dim text = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                Messages.Add(text)
                Dim wanted = If(Answer(text), "")
                Dim button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = wanted)
                If button Is Nothing Then button = f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK" OrElse b.Text = "Yes")
                f.BeginInvoke(New Action(AddressOf button.PerformClick))
            ElseIf handlers.ContainsKey(name) Then
                Dim handler = handlers(name)
                f.BeginInvoke(New Action(Sub()
                                             Try
                                                 handler(f)
                                             Catch ex As Exception
                                                 Errors.Add(ex)
                                                 f.Close()
                                             End Try
                                         End Sub))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tm.Dispose()
    End Sub
End Class
