Imports AxisVMHost
Imports Xunit

''' <summary>Plays the user in the tests of 004, 011, 015, 020 and 022 (linked into each): a queue of steps, each the window
''' it waits for and what the user does there, worked off by a timer that ticks in the modal loops while the host runs the
''' plug-in from its menu. A step acts once its window is up and usable. It is posted, so that the tick returns and the timer
''' goes on ticking in a modal loop the step opens (Mono's timer does not tick inside its own handler); a failure there is
''' kept and thrown after the run. Steps that hang for 60 s end the process.</summary>
Public MustInherit Class PluginSteps
    Implements IDisposable

    Protected ReadOnly host As New MainForm(Program.Start())
    Protected ReadOnly steps As New Queue(Of Tuple(Of Func(Of Form), Action(Of Form)))
    ''' <summary>What the steps saw: message texts, prompts.</summary>
    Protected ReadOnly shown As New List(Of String)
    ReadOnly menuText As String
    WithEvents user As New Timer With {.Interval = 50}
    Dim ticks As Integer, posted As Boolean, failure As Exception

    ''' <summary>For the plug-in whose item in the host's Plug-ins menu has this text.</summary>
    Protected Sub New(menuText As String)
        Me.menuText = menuText
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        user.Stop()
        host.Dispose()
    End Sub

    ''' <summary>Runs the plug-in from the host's menu while the user works off the steps, all of which must be taken.</summary>
    Protected Function Click() As Integer
        user.Start()
        Dim r As Integer = host.Run(host.PluginsMenu.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = menuText))
        user.Stop()
        If failure IsNot Nothing Then Throw failure
        Assert.Empty(steps)
        Return r
    End Function

    Private Sub user_Tick(sender As Object, e As EventArgs) Handles user.Tick
        ticks += 1
        If ticks > 1200 Then Environment.FailFast(menuText.Trim() & " test: the user's steps hung at step " & steps.Count & " after " & String.Join(" / ", shown))
        If posted OrElse steps.Count = 0 Then Exit Sub
        Dim f As Form = steps.Peek().Item1.Invoke()
        If f Is Nothing Then Exit Sub
        Dim act As Action(Of Form) = steps.Dequeue().Item2
        posted = True
        f.BeginInvoke(Sub()
                          posted = False
                          Try
                              act(f)
                          Catch ex As Exception
                              failure = If(failure, ex)
                          End Try
                      End Sub)
    End Sub

    ''' <summary>The open window that fits, once it is visible and usable.</summary>
    Protected Shared Function Open(which As Func(Of Form, Boolean)) As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Enabled AndAlso which(f))
    End Function

    Protected Shared Function C(Of T As Control)(f As Form, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function
End Class
