Imports System.Reflection

''' <summary>Plays the user in the VB parts' tests (linked into each test project): a timer on the test thread (it ticks
''' inside every modal loop) hands each form that becomes visible (and usable, with no modal dialog above it, and not
''' closed already: Mono shows a dialog closed in its Load again until its loop ends) to the handler for its class
''' name; message boxes are recorded and answered with the button that Answer gives for their text (Nothing: OK or Yes).
''' Forms still open after the time limit are closed and listed. A part's own piece of this class sets its defaults in
''' Init and closes its forms in CleanUp.</summary>
Partial Friend NotInheritable Class User
    Implements IDisposable
    Private ReadOnly tm As New System.Windows.Forms.Timer With {.Interval = 50}
    Private ReadOnly handlers As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly handled As New HashSet(Of Form)
    Private ReadOnly clock As Stopwatch = Stopwatch.StartNew()
    ''' <summary>Mono's flag of a form whose FormClosed has run.</summary>
    Private Shared ReadOnly closing As FieldInfo = GetType(Form).GetField("closing", BindingFlags.NonPublic Or BindingFlags.Instance)
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Errors As New List(Of Exception)
    ''' <summary>The forms closed at the time limit, with the messages and errors seen until then.</summary>
    Public ReadOnly Stuck As New List(Of String)
    ''' <summary>The class names of the forms handed over, in order.</summary>
    Public ReadOnly Shown As New List(Of String)
    Public Answer As Func(Of String, String) = Function(t) Nothing
    ''' <summary>Seconds after which the forms still open are closed.</summary>
    Public Limit As Double = 60
    ''' <summary>Whether a form may be handed over now (else it is looked at again at the next tick).</summary>
    Public Ready As Func(Of Form, Boolean) = Function(f) True
    ''' <summary>Forms the user leaves alone (not even at the time limit).</summary>
    Public Skip As Func(Of Form, Boolean) = Function(f) False
    ''' <summary>Called with every open form at every tick.</summary>
    Public Seen As Action(Of Form)
    ''' <summary>Whether a form whose handler failed is closed.</summary>
    Public CloseOnError As Boolean
    ''' <summary>Whether Done fails on the errors recorded.</summary>
    Public ErrorsFail As Boolean = True

    Public Sub New()
        Init()
        AddHandler tm.Tick, AddressOf OnTick
        tm.Start()
    End Sub

    Partial Private Sub Init()
    End Sub

    Partial Private Sub CleanUp()
    End Sub

    ''' <summary>Fails with what went wrong in a handler or was left open.</summary>
    Public Sub Done()
        If ErrorsFail AndAlso Errors.Count > 0 Then Throw New Xunit.Sdk.XunitException(String.Join(vbLf, Errors.Select(Function(x) x.ToString())))
        If Stuck.Count > 0 Then Throw New Xunit.Sdk.XunitException("Left open: " & String.Join(vbLf, Stuck))
    End Sub

    Public Function [On](formClass As String, handler As Action(Of Form)) As User
        handlers(formClass) = handler
        Return Me
    End Function

    Private Sub OnTick(sender As Object, e As EventArgs)
        Dim open = Application.OpenForms.Cast(Of Form)().ToList()
        If Seen IsNot Nothing Then open.ForEach(Seen)
        handled.RemoveWhere(Function(x) Not open.Contains(x) OrElse Not x.Visible)
        For Each f In open.Where(Function(x) x.Visible AndAlso x.Enabled AndAlso Not CBool(closing.GetValue(x)) AndAlso Not Skip(x))
            If clock.Elapsed.TotalSeconds > Limit Then
                Stuck.Add(f.GetType().Name & " '" & f.Text & "' " & String.Join(" / ", Messages) & " " & String.Join(" / ", Errors.Select(Function(x) x.Message)))
                f.Close()
                Continue For
            End If
            If Not Ready(f) OrElse Not handled.Add(f) Then Continue For
            Dim name = f.GetType().Name
            Shown.Add(name)
            If name = "MessageBoxForm" Then
                Dim text = If(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)), "")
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
                                                 If CloseOnError Then f.Close()
                                             End Try
                                         End Sub))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tm.Dispose()
        CleanUp()
    End Sub
End Class
