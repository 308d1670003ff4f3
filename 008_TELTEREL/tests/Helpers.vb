Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The host with a test model, the part's form as the plug-in holds it, and its controls.</summary>
Friend Module Helpers
    Public ReadOnly Bin As String = Path.GetDirectoryName(New Uri(GetType(Helpers).Assembly.CodeBase).LocalPath)

    Public Function Temp(name As String) As String
        Dim dir = Path.Combine(Path.GetTempPath(), "telterel-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return Path.Combine(dir, name)
    End Function

    ''' <summary>The stand-in host with a copy of Data/model (changed by edit first) opened.</summary>
    Public Function OpenHost(model As String, Optional edit As Action(Of ModelData) = Nothing) As MainForm
        Dim data = ModelData.Load(Path.Combine(Bin, "Data", model))
        edit?.Invoke(data)
        Dim file = Temp(model)
        data.Save(file, True)
        Dim host As New MainForm(Program.Start())
        host.Open(file)
        Return host
    End Function

    ''' <summary>
    ''' The form as the plug-in has it behind its licence check (the stand-in has no licence, so Setup's check refuses):
    ''' connected to the model as Setup connects it before the check, then what Setup does after the check.
    ''' </summary>
    Public Function Prepared(host As MainForm) As TELTEREL.frmMain
        Dim f As New TELTEREL.frmMain With {.AxApp = host.App}
        f.ConnectAxisVMVariables()
        Ctl(Of RadioButton)(f, "rbNachLastfall").Checked = True
        GetType(TELTEREL.frmMain).GetMethod("LoadLoadCases", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
        Return f
    End Function

    Public Function Ctl(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True).Single(), T)
    End Function

    Public Function N(d As Double) As String
        Return Math.Round(d, 5).ToString(CultureInfo.InvariantCulture)
    End Function

    Public Function P(x As Double, y As Double, z As Double) As String
        Return "(" & N(x) & " " & N(y) & " " & N(z) & ")"
    End Function
End Module

''' <summary>
''' Plays the user: a timer on the test thread (it ticks inside every modal loop) hands each step its window once that is
''' open and enabled. A step is posted so that a window it opens gets the next ticks (Mono's timer does not tick inside its
''' own Tick); what it throws is kept and thrown after the run. After 10 s without a step every window is closed.
''' </summary>
Public Class User
    Implements IDisposable

    ReadOnly steps As New Queue(Of Tuple(Of Func(Of Form, Boolean), Action(Of Form)))
    Public ReadOnly Shown As New List(Of String)
    Dim failed As Exception, idle As Integer
    WithEvents T As New Timer With {.Interval = 50}

    Public Sub Run(act As Action)
        Using hang As New Threading.Timer(Sub(o) Environment.FailFast("008 test hung"), Nothing, 180000, -1)
            T.Start()
            act()
            T.Stop()
        End Using
        If failed IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failed).Throw()
        Assert.Empty(steps)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        T.Stop()
        T.Dispose()
    End Sub

    Private Sub T_Tick(sender As Object, e As EventArgs) Handles T.Tick
        idle += 1
        If idle > 200 Then
            T.Stop()
            failed = If(failed, New TimeoutException(steps.Count & " steps left; shown: " & String.Join(" | ", Shown) & "; open: " &
                        String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(x) x.GetType().FullName & "/" & x.Name & "/" & x.Text & "/" & x.Visible & x.Enabled & "/" &
                        x.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(x)))))
            For Each w In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not TypeOf x Is MainForm).ToList()
                If w.GetType().Name = "MessageBoxForm" Then w.DialogResult = DialogResult.OK Else w.Close()
            Next
            T.Start()
            Exit Sub
        End If
        If steps.Count = 0 Then Exit Sub
        Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.Enabled AndAlso steps.Peek().Item1(x))
        If f Is Nothing Then Exit Sub
        idle = 0
        Dim act = steps.Dequeue().Item2
        f.BeginInvoke(Sub()
                          Try
                              act(f)
                          Catch ex As Exception
                              failed = If(failed, ex)
                          End Try
                      End Sub)
    End Sub

    Public Sub [On](name As String, act As Action(Of Form), Optional ready As Func(Of Form, Boolean) = Nothing)
        steps.Enqueue(Tuple.Create(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) f.Name = name AndAlso (ready Is Nothing OrElse ready(f)), act))
    End Sub

    ''' <summary>A message box (Mono's MessageBoxForm): its text is kept, OK closes it.</summary>
    Public Sub Answer()
        steps.Enqueue(Tuple.Create(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) f.GetType().Name = "MessageBoxForm",
            Sub(f)
                Shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = DialogResult.OK
            End Sub))
    End Sub

    ''' <summary>The host's selection dialog: the elements at these list positions are ticked.</summary>
    Public Sub Pick(ParamArray items As Integer())
        steps.Enqueue(Tuple.Create(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) TypeOf f Is SelectionDialog,
            Sub(f)
                Dim d = CType(f, SelectionDialog)
                Shown.Add(String.Join("; ", d.List.Items.Cast(Of Object)()))
                For Each i In items
                    d.List.SetItemChecked(i, True)
                Next
                d.Ok.PerformClick()
            End Sub))
    End Sub

    ''' <summary>Mono's open or save file dialog (a CommonDialog's form): the file name is typed and the dialog confirmed.</summary>
    Public Sub Choose(file As String)
        steps.Enqueue(Tuple.Create(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) f.GetType().Name = "DialogForm",
            Sub(f)
                Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                Dim dialog = f.GetType().GetField("owner", flags).GetValue(f)
                CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = file
                CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
            End Sub))
    End Sub
End Class
