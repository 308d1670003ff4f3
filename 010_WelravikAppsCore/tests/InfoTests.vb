Imports System.IO
Imports Welravik.Apps.Core
Imports Xunit

Public Class InfoTests
    Inherits FormsTest

    <Fact>
    Public Sub ShowInfo_WithoutParent_ShowsTheInfoWithReleaseNotesManualAndSupport()
        Server()
        Dim seen As New List(Of Object), notes As New List(Of Object)
        ' Both watchers stay active for the whole Using block, so the release notes form that the
        ' button click in the second handler opens is caught and closed by the first.
        Using w1 = WhenShown(Of ReleaseNotesForm)(Sub(f)
                                                 notes.AddRange(Ctl(Of ListBox)(f, "ListBox1").Items.Cast(Of Object))
                                                 f.Close()
                                             End Sub),
              w2 = WhenShown(Of AppInfoForm)(Sub(f)
                                            ' The order added here must match the expected array
                                            ' at the end: form size, app name, version, demo flag,
                                            ' manual path.
                                            seen.AddRange({f.Size, Ctl(Of Label)(f, "lblAppName").Text, Ctl(Of Label)(f, "lblVersion").Text, Ctl(Of Label)(f, "lblDemo").Visible, f.manualpath})
                                            Ctl(Of Button)(f, "BtnReleases").PerformClick()
                                            Ctl(Of Button)(f, "btnSupport").PerformClick()
                                            ' Clicking the app name label is expected to close the
                                            ' info form; the final assertion that no AppInfoForm
                                            ' is left checks this.
                                            Click(Ctl(Of Label)(f, "lblAppName"))
                                        End Sub)
            ' With no parent the dialog opens without a background form. "first/second/" yields
            ' exactly two release note lines, so the trailing slash adds no empty entry. True
            ' makes lblDemo visible. The manual path is the executable's folder "/x/AxisVM" with
            ' the backslash-joined plug-in folder and file name appended, which is why the
            ' expected path mixes separators.
            AppInfo.ShowInfo(Nothing, "TWK", "1.2.3", "first/second/", "/x/AxisVM/AxisVM.exe", True)
        End Using
        Assert.Equal(New Object() {New Size(620, 350), "TWK", "1.2.3", True, "/x/AxisVM\Plugins\Welravik Manual.pdf"}, seen)
        Assert.Equal(New Object() {"first", "second"}, notes)
        ' The support button is expected to start the support link through "cmd /c start".
        Dim support = "cmd /c start " & AppsResourceManager.GetSupportLink()
        ' The command may reach the shell log only after the click returns, so the log is polled
        ' until it holds the command.
        WaitFor(Function() File.Exists(ShellLog) AndAlso File.ReadAllText(ShellLog).Contains(support))
        Assert.Contains(support, File.ReadAllText(ShellLog))
        Assert.Empty(Application.OpenForms.OfType(Of AppInfoForm)())
    End Sub

    <Fact>
    Public Sub ShowInfo_WithParent_OverlaysTheParentUntilALabelIsClicked()
        ' A manual start position and a fixed size let the background's size be compared exactly.
        Using parent As New Form With {.Size = New Size(400, 600), .StartPosition = FormStartPosition.Manual}
            parent.Show()
            ' Unlike the call without a parent, this one returns while the forms are still open,
            ' so the test can inspect them.
            AppInfo.ShowInfo(parent, "ERS", "2.0.0", "a/", "/x/AxisVM/AxisVM.exe", False)
            ' Pending messages are pumped so both forms are shown before OpenForms is read.
            Application.DoEvents()
            Dim bg = Application.OpenForms.OfType(Of frmBackground)().Single()
            Dim info = Application.OpenForms.OfType(Of AppInfoForm)().Single()
            ' Owners are chained: the parent owns the background form, which owns the info form.
            Assert.Same(parent, bg.Owner)
            Assert.Same(bg, info.Owner)
            ' The background takes the info form's width of 620 and the parent's height of 600.
            Assert.Equal(New Size(620, 600), bg.Size)
            Assert.Equal("ERS", Ctl(Of Label)(info, "lblAppName").Text)
            ' A click on the version label is expected to close the info form, and the background
            ' with it.
            Click(Ctl(Of Label)(info, "lblVersion"))
            WaitFor(Function() Application.OpenForms.OfType(Of AppInfoForm)().Count() = 0)
            Assert.Empty(Application.OpenForms.OfType(Of frmBackground)())
            Assert.Empty(Application.OpenForms.OfType(Of AppInfoForm)())
        End Using
    End Sub

    <Fact>
    Public Sub ApplyTheme_SetsTheLogoOnLogoPictureBoxesOnly()
        ' The logo box sits inside a panel, so ApplyTheme has to search nested containers. The
        ' second picture box, named differently, must keep no background image.
        Using f As New Form, panel As New Panel, logo As New PictureBox With {.Name = "PbLogo1"}, other As New PictureBox With {.Name = "pbOther"}
            panel.Controls.AddRange({logo, other})
            f.Controls.Add(panel)
            UIHelper.ApplyTheme(f)
            Assert.Equal(AppsResourceManager.GetLogo().Size, logo.BackgroundImage.Size)
            Assert.Null(other.BackgroundImage)
        End Using
    End Sub

    <Fact>
    Public Sub Fakemsgbox_ShowsTheDemoTextOfTheChosenLanguage()
        Dim texts As New List(Of String)
        ' Each of the two dialogs is read and then closed with Button1, so ShowDialog returns and
        ' the next box can open.
        Using WhenShown(Of fakemsgbox)(Sub(f)
                                           texts.Add(Ctl(Of RichTextBox)(f, "RichTextBox1").Text)
                                           Ctl(Of Button)(f, "Button1").PerformClick()
                                       End Sub)
            Using box As New fakemsgbox
                box.ShowDialog()
            End Using
            ' Without ResEnd the box shows the English demo text; "_DE" selects the German one,
            ' which starts with "Demoversion:".
            Using box As New fakemsgbox With {.ResEnd = "_DE"}
                box.ShowDialog()
            End Using
        End Using
        Assert.Equal(2, texts.Count)
        Assert.StartsWith("Demo version:", texts(0))
        Assert.StartsWith("Demoversion:", texts(1))
    End Sub
End Class
