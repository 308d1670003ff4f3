Imports System.IO
Imports System.Reflection
Imports Welravik.Apps.Core
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Shared test setup: the replacement update server on a free port with 010's settings pointed at it,
''' temporary AxisVM folders, and a driver for the dialogs that the jobs show.</summary>
Friend Module Helpers
    Private _server As UpdateServer.UpdateServer
    Public ReadOnly FakeBin As String = Path.Combine(Path.GetTempPath(), "welravik-tests-bin-" & Process.GetCurrentProcess().Id)
    Public ReadOnly ShellLog As String = Path.Combine(FakeBin, "shell.log")

    Public Function Server() As UpdateServer.UpdateServer
        If _server Is Nothing Then
            _server = New UpdateServer.UpdateServer(Path.GetTempFileName())
            _server.Start()
            Global.Welravik.Apps.Core.My.MySettings.Default.SetupInfoUrl = _server.SetupInfoUrl
            Global.Welravik.Apps.Core.My.MySettings.Default.AppUseLogsUrl = _server.AppUseLogsUrl
            Global.Welravik.Apps.Core.My.MySettings.Default.DownloadUrl = _server.DownloadUrl
            ' "cmd" is what the Support button starts: a script on PATH records its arguments.
            Directory.CreateDirectory(FakeBin)
            File.Delete(ShellLog)
            File.WriteAllText(Path.Combine(FakeBin, "cmd"), "#!/bin/sh" & vbLf & "echo ""cmd $*"" >> """ & ShellLog & """" & vbLf)
            Process.Start("chmod", "+x """ & Path.Combine(FakeBin, "cmd") & """").WaitForExit()
            Environment.SetEnvironmentVariable("PATH", FakeBin & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        Return _server
    End Function

    ''' <summary>Serves a catalogue: one SetupVersion per AxisVM version, each with the given apps (Modul, FileName, version "a.b.c").</summary>
    Public Sub Catalogue(axisVersions As Integer(), ParamArray apps As String())
        Dim doc = <AxisVMAppsSetup>
                      <%= From v In axisVersions Select
                          <SetupVersion>
                              <AxisVMVersion><%= v %></AxisVMVersion>
                              <Downloadlink>download/</Downloadlink>
                              <%= From a In apps Let p = a.Split(" "c), n = p(2).Split("."c) Select
                                  <App Modul=<%= p(0) %>>
                                      <FileName><%= p(1) %></FileName><FullName><%= p(0) %> app</FullName>
                                      <Version><%= n(0) %></Version><Subversion><%= n(1) %></Subversion><Release><%= n(2) %></Release><Build>0</Build>
                                  </App> %>
                          </SetupVersion> %>
                  </AxisVMAppsSetup>
        doc.Save(Server().DataFile)
    End Sub

    ''' <summary>A fresh AxisVM folder with a Plugins folder holding the given module files; returns the Plugins path with a trailing separator.</summary>
    Public Function NewPlugins(ParamArray moduleFiles As String()) As String
        Dim plugins = Path.Combine(Path.GetTempPath(), "axisvm-" & Guid.NewGuid().ToString("N"), "Plugins") & Path.DirectorySeparatorChar
        Directory.CreateDirectory(plugins)
        For Each f In moduleFiles
            File.Copy(GetType(LicenseCheck).Assembly.Location, plugins & f)
        Next
        Return plugins
    End Function

    ''' <summary>Watches, from a timer on the calling thread (it ticks inside ShowDialog and MsgBox), for open
    ''' forms of type T (and class name, if given) and hands each to onShown once, on the second tick that
    ''' finds it visible (so the dialog's own loop runs by then). Dispose the timer to stop.</summary>
    Public Function WhenShown(Of T As Form)(onShown As Action(Of T), Optional className As String = Nothing) As Timer
        Dim tm As New Timer With {.Interval = 100}
        Dim seen As New Dictionary(Of Form, Integer)
        AddHandler tm.Tick, Sub()
                                For Each f In Application.OpenForms.OfType(Of T)().Where(Function(x) x.Visible AndAlso (className Is Nothing OrElse x.GetType().Name = className)).ToList()
                                    seen(f) = If(seen.ContainsKey(f), seen(f), 0) + 1
                                    If seen(f) = 2 Then onShown(f)
                                Next
                            End Sub
        tm.Start()
        Return tm
    End Function

    ''' <summary>Under Mono, MsgBox shows a MessageBox+MessageBoxForm whose text is the private field msgbox_text:
    ''' this collects each text shown and presses OK.</summary>
    Public Function AnswerMsgBoxes(texts As List(Of String)) As Timer
        Return WhenShown(Of Form)(Sub(f)
                                      texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                      Ctl(Of Button)(f, "").PerformClick()
                                  End Sub, "MessageBoxForm")
    End Function

    ''' <summary>A control of the form by name (the designer's fields are Friend); "" gives the first of the type.</summary>
    Public Function Ctl(Of T As Control)(f As Control, name As String) As T
        If name = "" Then Return f.Controls.OfType(Of T)().First()
        Return CType(f.Controls.Find(name, True).Single(), T)
    End Function

    Public Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Lets pending messages and the fire-and-forget log posts run until done() or the time is up.</summary>
    Public Sub WaitFor(done As Func(Of Boolean), Optional ms As Integer = 10000)
        Dim sw = Stopwatch.StartNew()
        While Not done() AndAlso sw.ElapsedMilliseconds < ms
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub
End Module

''' <summary>Base of the test classes: forms install no WinForms synchronization context, so the usage log's
''' Async Sub, which xunit waits for, never waits in turn for a message loop that the finished test no longer runs.</summary>
Public MustInherit Class FormsTest
    Protected Sub New()
        WindowsFormsSynchronizationContext.AutoInstall = False
    End Sub
End Class
