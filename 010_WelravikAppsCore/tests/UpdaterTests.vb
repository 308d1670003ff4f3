Imports System.ComponentModel
Imports System.IO
Imports Welravik.Apps.Core
Imports Xunit

Public Class UpdaterTests
    Inherits FormsTest

    ''' <summary>
    ''' Builds a one-module list with only the installed version set; RunUpdateCheck fills in
    ''' AktuelleVersion from the catalogue.
    ''' </summary>
    Private Shared Function Apps(name As String, v As Integer, s As Integer, r As Integer) As List(Of ModulInfo)
        Return New List(Of ModulInfo) From {New ModulInfo With {.ModulName = name, .InstallierteVersion = New VersionInfo(v, s, r)}}
    End Function

    ''' <summary>What the update dialog shows: label, grid rows (or "hidden"), checkbox text; then act on it.</summary>
    Private Shared Function Watch(seen As List(Of String), Optional act As Action(Of UpdaterMainForm) = Nothing) As Timer
        ' Records three strings for each update dialog: the label, the grid rows or "hidden", and
        ' the checkbox text. seen therefore grows by three per dialog and stays empty when none
        ' appears. Without act the dialog is just closed.
        Return WhenShown(Of UpdaterMainForm)(
            Sub(f)
                Dim grid = Ctl(Of DataGridView)(f, "dgvAppsToUpdate")
                seen.Add(Ctl(Of Label)(f, "Label1").Text)
                ' Cells of a row are joined by spaces and rows by "; ". A row for name, installed
                ' and current version reads "TST 2.1.0 2.2.0".
                seen.Add(If(grid.Visible, String.Join("; ", grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.FormattedValue)))), "hidden"))
                seen.Add(Ctl(Of CheckBox)(f, "CheckBox1").Text)
                If act Is Nothing Then f.Close() Else act(f)
            End Sub)
    End Function

    <Fact>
    Public Sub CheckOnStart_MissingOrUnreadableUpdaterIniMeansTrue()
        Dim plugins = NewPlugins()
        ' Without updater.ini the check at start is on.
        Assert.True(WelravikUpdater.CheckOnStart(plugins))
        File.WriteAllText(plugins & "updater.ini", "no xml")
        ' Content that is not XML also counts as on, instead of throwing.
        Assert.True(WelravikUpdater.CheckOnStart(plugins))
    End Sub

    <Fact>
    Public Sub RunUpdateCheck_NothingNewer_NoDialogFromAnAppButTheNoUpdatesDialogOtherwise()
        ' The catalogue offers TST at 2.1.0, the same as the installed version, so nothing is
        ' newer.
        Catalogue({19}, "TST TST.dll 2.1.0")
        Dim plugins = NewPlugins("TST.dll"), seen As New List(Of String)
        Dim mine = Apps("TST", 2, 1, 0)
        Using Watch(seen)
            ' Called from an app (True) with nothing newer, the check returns urIgnore and shows
            ' no dialog. It still records the catalogue version in the module list and writes no
            ' updater.ini.
            Assert.Equal(EUpdaterResult.urIgnore, WelravikUpdater.RunUpdateCheck(mine, 19, "", 0, plugins, True, "DE"))
            Assert.Empty(seen)
            Assert.Equal("2.1.0", mine(0).AktuelleVersion.ToString())
            Assert.False(File.Exists(plugins & "updater.ini"))
            Catalogue({19}, "TST TST.dll 0.0.0")
            ' Called from the manager (False, no module list), the installed version is read from
            ' the plug-ins folder as 0.0.0. That equals the catalogue entry, so the no-updates
            ' dialog is shown in English.
            Assert.Equal(EUpdaterResult.urIgnore, WelravikUpdater.RunUpdateCheck(Nothing, 19, "", 0, plugins, False, "EN"))
        End Using
        ' Only the manager call shows a dialog, which is why exactly three entries arrive.
        Assert.Equal({"No updates available", "hidden", "Check for updates when an app starts"}, seen)
    End Sub

    <Fact>
    Public Sub RunUpdateCheck_NewerAppListed_ShowsTheGridAndWritesTheStartFlagBack()
        ' OTH is listed but not installed in the plug-ins folder, so only the TST row appears.
        Catalogue({19}, "TST TST.dll 2.2.0", "OTH OTH.dll 9.0.0")
        Dim plugins = NewPlugins("TST.dll"), seen As New List(Of String), clickError As Exception = Nothing
        Dim result As EUpdaterResult
        Using Watch(seen, Sub(f)
                              ' Unticking the box before clicking update writes the flag back, so
                              ' CheckOnStart returns False afterwards.
                              Ctl(Of CheckBox)(f, "CheckBox1").Checked = False
                              Try
                                  Ctl(Of Button)(f, "btnUpdate").PerformClick()
                              Catch ex As Win32Exception
                                  clickError = ex ' Mono finds no browser for the download page
                              End Try
                          End Sub)
            result = WelravikUpdater.RunUpdateCheck(Apps("TST", 2, 1, 0), 19, "", 0, plugins, True, "DE")
        End Using
        Assert.Equal(EUpdaterResult.urUpdate, result)
        Assert.Equal({"Es steht ein neues Update zur Verfügung:", "TST 2.1.0 2.2.0", "Beim Start der Apps auf Updates prüfen"}, seen)
        Assert.False(WelravikUpdater.CheckOnStart(plugins))
    End Sub

    <Fact>
    Public Sub RunUpdateCheck_NewerAxisVMListed_ShowsItsMessageWithoutTheGrid()
        ' The catalogue lists host version 20 while 19 is running. A newer host takes precedence
        ' over the newer TST: its message is shown without the grid, and the result is urIgnore.
        Catalogue({19, 20}, "TST TST.dll 2.2.0")
        Dim plugins = NewPlugins("TST.dll"), seen As New List(Of String)
        Using Watch(seen)
            Assert.Equal(EUpdaterResult.urIgnore, WelravikUpdater.RunUpdateCheck(Apps("TST", 2, 1, 0), 19, "", 0, plugins, True, "FR"))
        End Using
        Assert.Equal({"Nouvelle version disponible:", "hidden", "Rechercher des mises à jour au démarrage des applications"}, seen)
        ' Closing that dialog without an update leaves the start flag on.
        Assert.True(WelravikUpdater.CheckOnStart(plugins))
    End Sub

    <Fact>
    Public Sub RunUpdateCheck_FromTheManager_ListsTheInstalledFilesInEnglishForOtherLanguages()
        ' The installed file is read as 0.0.0, so the catalogue's 0.0.1 makes it need an update.
        Catalogue({19}, "TST TST.dll 0.0.1", "OTH OTH.dll 9.0.0")
        Dim plugins = NewPlugins("TST.dll"), seen As New List(Of String)
        Using Watch(seen)
            ' "HU" has no texts of its own, so the dialog falls back to English.
            WelravikUpdater.RunUpdateCheck(Nothing, 19, "", 0, plugins, False, "HU")
        End Using
        Assert.Equal({"An update is available:", "TST 0.0.0 0.0.1", "Check for updates when an app starts"}, seen)
    End Sub

    <Fact>
    Public Sub RunUpdateCheck_CatalogueUnreachable_ShowsTheErrorAndNoDialog()
        Catalogue({19}, "TST TST.dll 2.2.0")
        ' Deleting the server's data file makes the catalogue request fail with 404.
        File.Delete(Server().DataFile)
        Dim plugins = NewPlugins("TST.dll"), seen As New List(Of String), errors As New List(Of String)
        Using w1 = Watch(seen), w2 = AnswerMsgBoxes(errors)
            ' The failure is shown in one message box, returned as urIgnore, and no update dialog
            ' opens.
            Assert.Equal(EUpdaterResult.urIgnore, WelravikUpdater.RunUpdateCheck(Apps("TST", 2, 1, 0), 19, "", 0, plugins, True, "DE"))
        End Using
        Assert.Empty(seen)
        Assert.Contains("404", Assert.Single(errors))
    End Sub

    <Fact>
    Public Sub NeedsUpdate_ComparesVersionThenSubversionThenRelease()
        ' Builds a module with an installed and an optional current version; Nothing leaves
        ' AktuelleVersion unset.
        Dim needs = Function(inst As Integer(), cur As Integer()) New ModulInfo With {
            .InstallierteVersion = New VersionInfo(inst(0), inst(1), inst(2)),
            .AktuelleVersion = If(cur Is Nothing, Nothing, New VersionInfo(cur(0), cur(1), cur(2)))}
        Assert.True(needs({1, 2, 3}, {1, 2, 4}).NeedsUpdate())
        ' The subversion outranks the release, so 1.2.9 to 1.3.0 is an update.
        Assert.True(needs({1, 2, 9}, {1, 3, 0}).NeedsUpdate())
        Assert.True(needs({1, 9, 9}, {2, 0, 0}).NeedsUpdate())
        Assert.False(needs({1, 2, 3}, {1, 2, 3}).NeedsUpdate())
        ' A lower current version is never an update, even when a lower-ranked part is higher.
        Assert.False(needs({1, 3, 0}, {1, 2, 9}).NeedsUpdate())
        Assert.False(needs({2, 0, 0}, {1, 9, 9}).NeedsUpdate())
        ' Without a current version there is nothing to update to.
        Assert.False(needs({1, 2, 3}, Nothing).NeedsUpdate())
        ' A new licence is needed only when the main version rises: 1.9.9 to 2.0.0 needs one,
        ' 1.2.3 to 1.3.0 does not.
        Assert.True(needs({1, 9, 9}, {2, 0, 0}).NeedsNewLicense())
        Assert.False(needs({1, 2, 3}, {1, 3, 0}).NeedsNewLicense())
    End Sub

    <Fact>
    Public Sub GetAllInformationAboutInstalledApps_ClampsToTheHighestListedAxisVM()
        Catalogue({5, 6, 7}, "TST TST.dll 1.0.0", "OTH OTH.dll 1.0.0")
        Dim plugins = NewPlugins("TST.dll"), newer = True
        ' Host version 8 is above the highest listed 7, so it is clamped to 7. No higher host is
        ' listed, so newer becomes False and TST 1.0.0 is found; OTH is not installed.
        Dim found = WelravikUpdater.GetAllInformationAboutInstalledApps(8, plugins, newer)
        Assert.False(newer)
        Assert.Equal("TST 1.0.0", Assert.Single(found).ModulName & " " & found(0).AktuelleVersion.ToString())
        ' For host 6 the listed 7 is newer, so the flag turns True.
        WelravikUpdater.GetAllInformationAboutInstalledApps(6, plugins, newer)
        Assert.True(newer)
        ' Host 4 is below every listed version, so no modules are found.
        Assert.Empty(WelravikUpdater.GetAllInformationAboutInstalledApps(4, plugins, newer))
    End Sub
End Class
