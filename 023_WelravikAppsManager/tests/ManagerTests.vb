Imports System.IO
Imports System.Reflection
Imports AxisVM
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each job of part 023 from the stand-in host's plug-in menu, through loader 013, with the host installed in a folder made
' for the test: its Plugins folder is a copy of the manager's, plus app files named in tests/apps.xml (served by the update
' server stand-in) and a Lizenz.ikey of lines that are no keys. The user (a timer ticking in the modal loops) drives the forms.
Public Class ManagerTests
    Implements IDisposable

    ''' <summary>The stand-in AxisVM, installed in the test's folder.</summary>
    Public Class AxisVMInFolder
        Inherits StandIns.Application
        ''' <summary>
        ''' FullExePath returns this path, so the manager looks for its Plugins folder beside
        ''' AxisVM.exe in the test's own folder. No such file is created; only its directory is
        ''' used.
        ''' </summary>
        Public Exe As String
        Public Overrides ReadOnly Property FullExePath As String
            Get
                Return Exe
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Started by the first test's constructor and reused by every later one, because the field is
    ''' Shared and is only created while Nothing. Dispose leaves it running.
    ''' </summary>
    Shared catalogue As UpdateServer.UpdateServer
    ' Under a folder whose name holds an app's name (ERS), as a program under .../USERS/... is.
    ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "USERS-axisvm-" & Guid.NewGuid().ToString("N"))
    ReadOnly plugins As String = Path.Combine(dir, "Plugins")
    ReadOnly host As MainForm
    ''' <summary>
    ''' Each step is a form test and an action. user_Tick runs only the head step, and only once a
    ''' matching form is open, so steps run strictly in queue order.
    ''' </summary>
    ReadOnly steps As New Queue(Of Tuple(Of Func(Of Form, Boolean), Action(Of Form)))
    ''' <summary>
    ''' Texts of the answered message boxes, in the order they appeared.
    ''' </summary>
    ReadOnly shown As New List(Of String)
    ''' <summary>
    ''' At 50 ms per tick, the 600-tick limit in user_Tick gives roughly 30 seconds before a run
    ''' counts as hung.
    ''' </summary>
    WithEvents user As New Timer With {.Interval = 50}
    Dim ticks As Integer
    ''' <summary>
    ''' Set by a throwing step or by the timeout, and rethrown by Drive once the run has returned.
    ''' </summary>
    Dim failure As Exception

    Public Sub New()
        Program.Start()
        If catalogue Is Nothing Then
            catalogue = New UpdateServer.UpdateServer(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "apps.xml"))
            catalogue.Start()
        End If
        Welravik.Apps.Core.My.MySettings.Default.SetupInfoUrl = catalogue.SetupInfoUrl
        Dim manager = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Plugins", "WelravikAppsManager")
        Directory.CreateDirectory(Path.Combine(plugins, "WelravikAppsManager"))
        ' ERS must exist before the loop below writes "ERS/ERS manual.txt", or WriteAllText fails
        ' on the missing folder.
        Directory.CreateDirectory(Path.Combine(plugins, "ERS"))
        For Each f In Directory.GetFiles(manager)
            File.Copy(f, Path.Combine(plugins, "WelravikAppsManager", Path.GetFileName(f)))
        Next
        ' The file contents don't matter here; the tests only check that the files appear and
        ' disappear.
        For Each f In {"2D3.exe", "ABV.dll", "ERS.dll", "ERS/ERS manual.txt", "HAL.exe", "RENVEFEN.dll", "TWK.exe", "VSC.dll", "WelravikAppsVALNEVOInfo.dll"}
            File.WriteAllText(Path.Combine(plugins, f), "app file")
        Next
        ' Per the first test, ERS is listed for dongles 1000 and 2000 only, so the ERS line with
        ' AB3000 adds no dongle to that list.
        File.WriteAllLines(Path.Combine(plugins, "Lizenz.ikey"), {"notakey ERS|x|0|AB1000", "notakey ERS|x|0|AB2000", "notakey ERS|x|1|AB3000",
                           "notakey RENVEFEN|x|0|AB2000", "notakey TWK|x|0|AB1000", "notakey VSC|x|0|AB1000"})
        host = New MainForm(StandIns.StandIn.[New](Of AxisVMInFolder)(Sub(a) a.Exe = Path.Combine(dir, "AxisVM.exe")))
        host.Open(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "model.json"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is stopped first so that no tick acts on a disposed host. The recursive delete
        ' also removes any shortcuts written to the Desktop subfolder.
        user.Stop()
        host.Dispose()
        Directory.Delete(dir, True)
    End Sub

    Function Click() As Integer
        ' Single throws unless exactly one plug-in menu item has this text. The result is the
        ' plug-in's return code.
        Return Drive(Function() host.Run(host.PluginsMenu.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "zzzzWelravik Apps Manager")))
    End Function

    Function Drive(run As Func(Of Integer)) As Integer
        ' The timer must start before run, because run only returns after the plug-in's modal
        ' forms have closed, and the timer is what drives them.
        user.Start()
        Dim r As Integer = run()
        user.Stop()
        If failure IsNot Nothing Then Throw New Exception("A step failed", failure)
        ' Every queued step must have run; an unused step means the plug-in showed fewer forms
        ' than expected.
        Assert.Empty(steps)
        Return r
    End Function

    Private Sub user_Tick(sender As Object, e As EventArgs) Handles user.Tick
        ticks += 1
        If failure IsNot Nothing OrElse ticks > 600 Then
            ' A failed or hung step: the user closes the plug-in's windows, so that the run returns and the test fails.
            If failure Is Nothing Then failure = New TimeoutException(steps.Count & " steps left")
            user.Stop()
            ' Every form but the host is closed, taking Application.OpenForms in reverse order.
            For Each open In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot host).Reverse().ToList()
                open.Close()
            Next
            Exit Sub
        End If
        If steps.Count = 0 Then Exit Sub
        ' The Enabled test skips a form that sits disabled behind a modal dialog, so a step for
        ' that form waits until the dialog has closed.
        Dim f As Form = System.Windows.Forms.Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.Enabled AndAlso steps.Peek().Item1.Invoke(x))
        ' No matching form yet: the step stays queued and is tried again on the next tick, while
        ' ticks keep counting toward the timeout.
        If f Is Nothing Then Exit Sub
        ' The step is dequeued before its action runs, so later ticks inside a modal loop that the
        ' action opens can't run it a second time.
        Dim act = steps.Dequeue().Item2
        ' Posted, so that the timer goes on ticking in a modal loop that the step opens.
        f.BeginInvoke(New MethodInvoker(Sub()
                                            Try
                                                act(f)
                                            Catch ex As Exception
                                                ' The exception is kept, not rethrown on the message
                                                ' loop, so the next tick closes the forms and Drive
                                                ' reports it.
                                                failure = ex
                                            End Try
                                        End Sub))
    End Sub

    Sub OnForm(name As String, act As Action(Of Form))
        steps.Enqueue(Tuple.Create(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) f.Name = name, act))
    End Sub

    Sub OnManager(act As Action(Of Form))
        OnForm("WelravikAppsManagerForm", act)
    End Sub

    ' A message box (Mono's MessageBoxForm): its text is kept and it is answered.
    Sub Answer(result As DialogResult)
        ' Message boxes are matched by their runtime type name, because they have no form name to
        ' match.
        steps.Enqueue(Tuple.Create(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) f.GetType().Name = "MessageBoxForm",
            Sub(f)
                ' The text sits in a private field, so it is read by reflection. Setting
                ' DialogResult then closes the modal box with that answer.
                shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = result
            End Sub))
    End Sub

    Shared Function C(Of T As Control)(f As Form, name As String) As T
        ' Find searches nested containers as well. No match makes the index fail, and a control of
        ' another type makes CType fail, so either way the calling step throws.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Shared Function Rows(f As Form, ParamArray columns As String()) As String()
        ' Gives one string per row, the chosen cells' formatted values joined by " | ", e.g. "ERS
        ' | ERS app | 0.0.0 | 0.0.1 | 1000, 2000".
        Return C(Of DataGridView)(f, "dgvApps").Rows.Cast(Of DataGridViewRow)().Select(
            Function(r) String.Join(" | ", columns.Select(Function(c) CStr(r.Cells(c).FormattedValue)))).ToArray()
    End Function

    ''' <summary>
    ''' The uninstall button column is left out of this list.
    ''' </summary>
    Shared ReadOnly Listed As String() = {"colAppName", "colAppFullName", "colInstallierteVersion", "colAktuelleVersion", "colDongles"}

    ' The user clicks the ✖ of a row (a button cell: its content click).
    Shared Sub Uninstall(f As Form, row As Integer)
        Dim g = C(Of DataGridView)(f, "dgvApps")
        ' A cell has no PerformClick, so the protected OnCellContentClick is invoked by reflection
        ' to raise CellContentClick as a click on the button would.
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(g.Columns("clUninstall").Index, row)})
    End Sub

    <Fact>
    Public Sub ListsTheInstalledAppsWithInstalledAndCurrentVersionAndTheirLicensedDongles()
        Dim heads As String() = Nothing, list As String() = Nothing
        OnManager(Sub(f)
                      heads = C(Of DataGridView)(f, "dgvApps").Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText).ToArray()
                      list = Rows(f, Listed)
                      f.Close()
                  End Sub)

        Assert.Equal(0, Click())
        ' "App " is kept with its trailing space, as the grid shows it.
        Assert.Equal({"App ", "Name", "Installed version", "Current version", "Licensed for dongles", "Uninstall"}, heads)
        ' VALNEVO comes only from WelravikAppsVALNEVOInfo.dll and has no ikey line, hence "No
        ' licence". ERS and VSC show higher current versions, taken from the served apps.xml.
        Assert.Equal({"ERS | ERS app | 0.0.0 | 0.0.1 | 1000, 2000", "RENVEFEN | RENVEFEN app | 0.0.0 | 0.0.0 | 2000", "TWK | TWK app | 0.0.0 | 0.0.0 | 1000",
                      "VALNEVO | VALNEVO app | 0.0.0 | 0.0.0 | No licence", "VSC | VSC app | 0.0.0 | 1.0.0 | 1000"}, list)
    End Sub

    <Fact>
    Public Sub UninstallDeletesEveryFileOfTheAppAfterYesOnlyAndAsksForARestartOnClosing()
        Dim keptAfterNo As Boolean, list As String() = Nothing
        OnManager(Sub(f) Uninstall(f, 0))
        Answer(DialogResult.No)
        OnManager(Sub(f)
                      ' After No, ERS.dll must still exist and all five rows must still be listed.
                      keptAfterNo = File.Exists(Path.Combine(plugins, "ERS.dll")) AndAlso Rows(f, "colAppName").Length = 5
                      ' Row 0 is ERS, the first row of the list.
                      Uninstall(f, 0)
                  End Sub)
        Answer(DialogResult.Yes)
        OnManager(Sub(f)
                      list = Rows(f, "colAppName")
                      f.Close()
                  End Sub)
        Answer(DialogResult.OK)

        Assert.Equal(0, Click())
        Assert.True(keptAfterNo)
        Assert.Equal({"Uninstall ERS?", "Uninstall ERS?", "Please restart the program for the changes to take effect."}, shown)
        Assert.Equal({"RENVEFEN", "TWK", "VALNEVO", "VSC"}, list)
        Assert.False(File.Exists(Path.Combine(plugins, "ERS.dll")))
        Assert.False(File.Exists(Path.Combine(plugins, "ERS", "ERS manual.txt")))
        ' Uninstalling ERS must spare the other apps' files, the licence file and the manager
        ' itself.
        Assert.All({"RENVEFEN.dll", "VSC.dll", "Lizenz.ikey", "WelravikAppsManager/WelravikAppsManager.dll"}, Sub(x) Assert.True(File.Exists(Path.Combine(plugins, x)), x))
    End Sub

    <Fact>
    Public Sub LicenceRequestOffersTheAppsWithoutALicenceForThisDongleOrWithANewMainVersion()
        Dim offered As String() = Nothing, request As String() = Nothing
        OnManager(Sub(f) C(Of Button)(f, "btnLicenseRequest").PerformClick())
        OnForm("frmLizenzAnfordern", Sub(f)
                                         offered = Rows(f, "colModulName")
                                         ' Dongle and licenseFor are read by reflection from the
                                         ' request form's public fields.
                                         request = {f.Text, C(Of Button)(f, "btnSendEmail").Text, CStr(f.GetType().GetField("Dongle").GetValue(f)), CStr(f.GetType().GetField("licenseFor").GetValue(f))}
                                         f.Close()
                                     End Sub)
        OnManager(Sub(f) f.Close())

        Assert.Equal(0, Click())
        ' With dongle 1000: ERS and TWK are licensed for it and not offered. RENVEFEN is licensed
        ' only for 2000, VALNEVO has no licence, and VSC is licensed for 1000 but its current
        ' version 1.0.0 is a new main version over 0.0.0.
        Assert.Equal({"RENVEFEN", "VALNEVO", "VSC"}, offered)
        Assert.Equal({"Request licence", "Send e-mail", "1000", "Stand-in licensee"}, request)
    End Sub

    <Fact>
    Public Sub ShortcutsForTheTickedToolsAreWrittenToTheDesktop()
        Dim desktop = Path.Combine(dir, "Desktop")
        Directory.CreateDirectory(desktop)
        ' Points the desktop at the test's folder, so the shortcuts can be read back and are
        ' deleted with that folder.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", desktop)
        ' German gives the German completion message and the resource name "TWK-Programm" for the
        ' TWK shortcut.
        host.App.Model.Data.ProgramLanguage = ELanguage.lngGerman
        Dim tools As String() = Nothing
        OnManager(Sub(f)
                      ' The shortcut button sits on the help page, so that page is opened first.
                      C(Of Button)(f, "btnHelpFunctions").PerformClick()
                      C(Of Button)(f, "btnVerknüpfungen").PerformClick()
                  End Sub)
        OnForm("VerknüpfungenForm", Sub(f)
                                        Dim clb = C(Of CheckedListBox)(f, "clbFiles")
                                        tools = clb.Items.Cast(Of String)().OrderBy(Function(x) x).ToArray()
                                        clb.SetItemChecked(clb.Items.IndexOf("TWK.exe"), True)
                                        clb.SetItemChecked(clb.Items.IndexOf("2D3.exe"), True)
                                        C(Of Button)(f, "btnVerk").PerformClick()
                                    End Sub)
        Answer(DialogResult.OK)
        OnForm("VerknüpfungenForm", Sub(f) f.Close())
        OnManager(Sub(f) f.Close())

        Assert.Equal(0, Click())
        ' Only the three offered tools appear, even though other files were written to Plugins.
        Assert.Equal({"2D3.exe", "HAL.exe", "TWK.exe"}, tools)
        Assert.Equal({"Die Verknüpfungen wurden auf dem Desktop erstellt."}, shown)
        ' HAL.exe was listed but not ticked, so only two shortcuts exist.
        Assert.Equal({"2D3.lnk", "TWK-Programm.lnk"}, Directory.GetFiles(desktop).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x))
        ' The code joins "\Plugins" to the folder: with MONO_IOMAP the paths hold that backslash.
        Dim twk = File.ReadAllLines(Path.Combine(desktop, "TWK-Programm.lnk")).Select(Function(l) l.Replace("\", "/"))
        Assert.Equal({"[Shortcut]", "TargetPath=" & dir & "/Plugins/TWK.exe", "WorkingDirectory=" & dir & "/Plugins", "WindowStyle=4"}, twk)
    End Sub

    <Fact>
    Public Sub TheButtonsSwitchBetweenOverviewAndHelpPageInTheProgramsLanguage()
        ' French is read when the manager loads, so it must be set before Click.
        host.App.Model.Data.ProgramLanguage = ELanguage.lngFrench
        Dim pages As New List(Of String)
        OnManager(Sub(f)
                      Dim tc = C(Of TabControl)(f, "tcMain")
                      pages.Add(C(Of Button)(f, "btnAppsOverview").Text & ", " & C(Of Button)(f, "btnHelpFunctions").Text)
                      C(Of Button)(f, "btnHelpFunctions").PerformClick()
                      ' The help button selects the second tab, and the overview button returns to
                      ' the first.
                      pages.Add(tc.SelectedTab.Name & ": " & C(Of Button)(f, "btnVerknüpfungen").Text)
                      C(Of Button)(f, "btnAppsOverview").PerformClick()
                      pages.Add(tc.SelectedTab.Name & ": " & C(Of Button)(f, "btnLicenseRequest").Text & ", " & C(Of Button)(f, "btnDownloadSetup").Text)
                      f.Close()
                  End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"Aperçu des apps, Fonctions d'aide", "TabPage2: Créer des raccourcis", "TabPage1: Demander une licence, Télécharger le setup"}, pages)
    End Sub
End Class
