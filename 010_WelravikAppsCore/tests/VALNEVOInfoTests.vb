Imports System.ComponentModel
Imports System.IO
Imports Newtonsoft.Json.Linq
Imports Welravik.Apps.Core
Imports Welravik.Apps.VALNEVO.Info
Imports Xunit

Public Class VALNEVOInfoTests
    Inherits FormsTest

    <Fact>
    Public Sub ShowInfo_ShowsTheVALNEVOInfoWithItsReleaseNotes()
        Dim seen As New List(Of Object)
        Using WhenShown(Of AppInfoForm)(Sub(f)
                                            ' The release notes are read from the form's field
                                            ' instead of a list, then the form is closed.
                                            seen.AddRange({Ctl(Of Label)(f, "lblAppName").Text, Ctl(Of Label)(f, "lblVersion").Text, Ctl(Of Label)(f, "lblDemo").Visible, f.releasenotes})
                                            f.Close()
                                        End Sub)
            CyvoTroInfo.ShowInfo("/x/AxisVM/AxisVM.exe", Nothing)
        End Using
        ' The version label shows the assembly version of the assembly that holds CyvoTroInfo. The
        ' demo label stays hidden, and the release notes come from that assembly's resources.
        Assert.Equal(New Object() {"CyvoTro", GetType(CyvoTroInfo).Assembly.GetName().Version.ToString(), False, Global.Welravik.Apps.VALNEVO.Info.My.Resources.ReleaseNotes}, seen)
    End Sub

    <Fact>
    Public Sub ClosetoUpdate_OffersANewerVALNEVOAtAppStartUnlessSwitchedOff()
        ' Catalogue version 99.0.0 is above anything installed, so an update is always offered.
        Catalogue({19}, "VALNEVO VALNEVO.dll 99.0.0")
        Dim plugins = NewPlugins("VALNEVO.dll"), seen As New List(Of String), before = Server().Logs.Length
        ' The host executable sits in the parent of the plug-ins folder, next to where the
        ' plug-ins are looked up.
        Dim axPath = Path.Combine(Path.GetDirectoryName(plugins.TrimEnd(Path.DirectorySeparatorChar)), "AxisVM.exe")
        Using WhenShown(Of UpdaterMainForm)(Sub(f)
                                                seen.Add(Ctl(Of Label)(f, "Label1").Text)
                                                ' Unticking the box before the update click switches
                                                ' the check at start off for the next call.
                                                Ctl(Of CheckBox)(f, "CheckBox1").Checked = False
                                                Try
                                                    Ctl(Of Button)(f, "btnUpdate").PerformClick()
                                                Catch ex As Win32Exception ' Mono finds no browser for the download page
                                                End Try
                                            End Sub)
            ' The first call shows the dialog and returns True after the update click.
            Assert.True(CyvoTroInfo.ClosetoUpdate(19, "Licensee", 1234, axPath, "EN-1"))
            ' The second call finds the check at start switched off, shows no dialog and returns
            ' False. This is why seen holds a single label.
            Assert.False(CyvoTroInfo.ClosetoUpdate(19, "Licensee", 1234, axPath, "EN-1"))
        End Using
        Assert.Equal({"An update is available:"}, seen)
        ' Each call logs an app start for the module, dialog or not, so two new entries are
        ' awaited.
        WaitFor(Function() Server().Logs.Length >= before + 2)
        Assert.Equal({"VALNEVO", "VALNEVO"}, Server().Logs.Skip(before).Select(Function(j) CStr(JObject.Parse(j)("App"))))
    End Sub
End Class
