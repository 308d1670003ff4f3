' Lists the add-on apps installed in the host application's Plugins folder with the dongle numbers
' their licenses cover, and lets the user uninstall them, request a license, open shortcuts or the
' download page. The public axapp field must be set before the form is shown, because the Load
' handler reads the program language and catalog from it at once. Load localizes the captions,
' then GetInformationAboutAllInstalledApps fills AppsWithDongles, which feeds the grid and is
' later filtered for the license request form. Uninstalling sets a flag that makes the closing
' handler show a restart notice.
Imports System.IO
Imports AxisVM
Imports Welravik.Apps.Core
Public Class WelravikAppsManagerForm
    Public axapp As AxisVMApplication
    ''' <summary>
    ''' Maps each app shown in the grid to the text in its dongle column: a comma-separated list of
    ''' dongle numbers, a no-license message, or Academic/Evaluation.
    ''' </summary>
    Public AppsWithDongles As Dictionary(Of ModulInfo, String)
    ''' <summary>
    ''' Set from the catalog data in GetInformationAboutAllInstalledApps; it is 0 when no dongles
    ''' are used.
    ''' </summary>
    Public DongleNummer As Integer
    Private lizenznehmer As String
    ''' <summary>
    ''' Set once an uninstall is confirmed and read when the form closes.
    ''' </summary>
    Private AxisVMNeedsRestart As Boolean = False
    ''' <summary>
    ''' Two-letter code, DE, FR or EN, appended to resource keys to pick localized strings.
    ''' </summary>
    Private AppLanguage As String = ""

    Private Sub WelravikAppManagerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shrinks the tab headers to one pixel high, so pages are switched through the side
        ' buttons instead.
        tcMain.ItemSize = New Size(0, 1)
        AppsWithDongles = New Dictionary(Of ModulInfo, String)()
        Dim catalog As AxisVMCatalog = axapp.Catalog
        Dim exePath As String = axapp.FullExePath
        ' Only German and French get their own strings; every other language falls back to EN. The
        ' setting is read from the model at index 1.
        Select Case axapp.Models(1).Settings.ProgramLanguage
            Case ELanguage.lngGerman
                AppLanguage = "DE"

            Case ELanguage.lngFrench
                AppLanguage = "FR"

            Case Else
                AppLanguage = "EN"
        End Select
        Icon = AppsResourceManager.GetUpdaterIcon()
        ' Each key is a base name plus the language code, for example btnVerk_DE for a German
        ' host.
        btnVerknüpfungen.Text = My.Resources.ResourceManager.GetString("btnVerk_" & AppLanguage)
        btnDownloadSetup.Text = My.Resources.ResourceManager.GetString("btnDownloadSetup_" & AppLanguage)
        btnAppsOverview.Text = My.Resources.ResourceManager.GetString("btnAppsOverview_" & AppLanguage)
        btnHelpFunctions.Text = My.Resources.ResourceManager.GetString("btnHelpFunctions_" & AppLanguage)
        btnLicenseRequest.Text = My.Resources.ResourceManager.GetString("btnLicenseRequest_" & AppLanguage)
        dgvApps.Columns("colAppFullName").HeaderText = My.Resources.ResourceManager.GetString("AppFullName_" & AppLanguage)
        dgvApps.Columns("colInstallierteVersion").HeaderText = My.Resources.ResourceManager.GetString("btnInstalledVersion_" & AppLanguage)
        dgvApps.Columns("colAktuelleVersion").HeaderText = My.Resources.ResourceManager.GetString("btnCurrentVersion_" & AppLanguage)
        dgvApps.Columns("colDongles").HeaderText = My.Resources.ResourceManager.GetString("btnDongles_" & AppLanguage)
        dgvApps.Columns("clUninstall").HeaderText = My.Resources.ResourceManager.GetString("Uninstall_" & AppLanguage)

        Dummy.Dummyfunction()
        UIHelper.ApplyTheme(Me)
        ' Besides filling the grid, this sets lizenznehmer and DongleNummer, which the license
        ' request button needs.
        GetInformationAboutAllInstalledApps()
    End Sub

    Private Sub btnSTOP_Click(sender As Object, e As EventArgs)
        Me.CheckForUpdates()
    End Sub

    Public Sub GetInformationAboutAllInstalledApps()
        Dim lsNames As Array = Nothing
        ' The call fills lsNames with license data: element 2 becomes the licensee, element 1 the
        ' dongle number, and element 3 decides whether dongles are used at all.
        Dim iRes As Integer = axapp.Catalog.GetMaterialNames(CType(-84542731, ENationalDesignCode), lsNames)
        lizenznehmer = lsNames(2)
        Dim noDongles As Boolean = False
        ' When element 3 is 3 or 4, DongleNummer becomes 0 and the per-app license lookup below is
        ' skipped.
        If lsNames(3) = 3 Or lsNames(3) = 4 Then
            noDongles = True
            DongleNummer = 0
        Else
            DongleNummer = lsNames(1)
        End If

        ' Only the first two characters are parsed, so a version string beginning with 17 gives
        ' release 17; CInt throws if they are not numeric.
        Dim axisVMRelease As Integer = CInt(axapp.Version.Substring(0, 2))
        Dim PluginPath = Path.GetDirectoryName(axapp.FullExePath) & "\Plugins\"
        Dim AxisLang As String
        Select Case axapp.Models(1).Settings.ProgramLanguage
            Case ELanguage.lngFrench
                AxisLang = "FR"
            Case ELanguage.lngGerman
                AxisLang = "DE"
            Case Else
                AxisLang = "EN"
        End Select
        Dim FehlerBeiAbfrage As Boolean
        Dim listModulInfo As List(Of ModulInfo) = WelravikUpdater.GetAllInformationAboutInstalledApps(axisVMRelease, PluginPath, FehlerBeiAbfrage)
        ' Only apps added to AppsWithDongles reach the grid. With a dongle, these are licensed
        ' apps plus VALNEVO marked as unlicensed. Without one, every app except TWK is marked
        ' Academic/Evaluation.
        For Each mi As ModulInfo In listModulInfo
            If Not noDongles Then
                Dim dongles As List(Of Integer) = LicenseCheck.GetDongleNumbersInLicenseForModule(mi.ModulName, mi.InstallierteVersion.AppVersion, PluginPath)
                ' Several dongles are joined into one cell, so 101 and 205 show as "101, 205".
                If dongles IsNot Nothing AndAlso dongles.Count > 0 Then
                    AppsWithDongles.Add(mi, String.Join(", ", dongles))
                Else
                    If mi.ModulName = "VALNEVO" Then
                        AppsWithDongles.Add(mi, My.Resources.ResourceManager.GetString("strKeineLizenz_" & AppLanguage))
                    End If
                End If
            Else
                If mi.ModulName <> "TWK" Then
                    AppsWithDongles.Add(mi, "Academic/Evaluation")
                End If

            End If

        Next
        For Each tmpMIhinzufuegen As KeyValuePair(Of ModulInfo, String) In AppsWithDongles

            ' Column order must match the grid: name, full name, installed version, current
            ' version, dongle text and the ✖ shown in the uninstall column. The first column is
            ' colAppName, which the uninstall handler reads back.
            dgvApps.Rows.Add(tmpMIhinzufuegen.Key.ModulName, tmpMIhinzufuegen.Key.ModulFullName, tmpMIhinzufuegen.Key.InstallierteVersion, tmpMIhinzufuegen.Key.AktuelleVersion, tmpMIhinzufuegen.Value, "✖")
        Next
    End Sub
    Public Sub CheckForUpdates()
        Dim lsNames As Array = Nothing
        Dim iRes As Integer = axapp.Catalog.GetMaterialNames(CType(-84542731, ENationalDesignCode), lsNames)
        ' Same test as in GetInformationAboutAllInstalledApps: without dongles no update check
        ' runs.
        If lsNames(3) = 3 Or lsNames(3) = 4 Then
            Exit Sub
        End If
        Dim serial As String = lsNames(2)
        ' Element 1, stored as DongleNummer elsewhere, is passed here as the version argument.
        Dim version As Integer = lsNames(1)
        Dim axisVMRelease As Integer = CInt(axapp.Version.Substring(0, 2))
        Dim PluginPath = Path.GetDirectoryName(axapp.FullExePath) & "\Plugins\"
        Dim AxisLang As String
        Select Case axapp.Models(1).Settings.ProgramLanguage
            Case ELanguage.lngFrench
                AxisLang = "FR"
            Case ELanguage.lngGerman
                AxisLang = "DE"
            Case Else
                AxisLang = "EN"
        End Select
        WelravikUpdater.RunUpdateCheck(Nothing, axisVMRelease, serial, version, PluginPath, False, AxisLang)
    End Sub


    Private Sub btnVerknüpfungen_Click(sender As Object, e As EventArgs) Handles btnVerknüpfungen.Click
        Dim verk = New VerknüpfungenForm() With {
               .fAxApp = axapp
                }
        verk.ShowDialog(True, axapp)
    End Sub

    Private Sub btnAppsOverview_Click(sender As Object, e As EventArgs) Handles btnAppsOverview.Click
        ' The page is chosen in code because the tab headers were shrunk on load.
        tcMain.SelectedTab = TabPage1
    End Sub

    Private Sub btnHelpFunctions_Click(sender As Object, e As EventArgs) Handles btnHelpFunctions.Click
        tcMain.SelectedTab = TabPage2
    End Sub


    Private Sub btnLicenseRequest_Click(sender As Object, e As EventArgs) Handles btnLicenseRequest.Click
        Dim licenseform As frmLizenzAnfordern = New frmLizenzAnfordern With {
   .licenseFor = lizenznehmer, .Dongle = CStr(DongleNummer), .AppLanguage = AppLanguage
   }
        Dim AppsInActualLicense As Dictionary(Of ModulInfo, String)
        ' Keeps apps whose dongle text does not contain the current dongle number, or that report
        ' needing a new license. Without dongles DongleNummer is 0 and every entry reads
        ' Academic/Evaluation, which contains no 0, so all apps are listed.
        AppsInActualLicense = AppsWithDongles.Where(Function(x) Not x.Value.Contains(CStr(DongleNummer)) Or x.Key.NeedsNewLicense()).ToDictionary(Function(x) x.Key, Function(x) x.Value)

        ' The keys are copied into a new list before binding to the dialog's grid.
        licenseform.dgvApps.DataSource = New List(Of ModulInfo)(AppsInActualLicense.Keys)

        licenseform.ShowDialog()

    End Sub

    Private Sub btnDownloadSetup_Click(sender As Object, e As EventArgs) Handles btnDownloadSetup.Click
        Process.Start("https://www.vendor.example/de/produkte/axisvm/download/")
    End Sub

    Private Sub dgvApps_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvApps.CellContentClick
        ' Only clicks in the uninstall column act; clicks on other cells are ignored.
        If e.ColumnIndex = dgvApps.Columns("clUninstall").Index Then
            Dim AppName As String = dgvApps.Rows(e.RowIndex).Cells("colAppName").Value.ToString
            Dim ans As MsgBoxResult = MsgBox(String.Format(My.Resources.ResourceManager.GetString("btnDelete_" & AppLanguage), AppName), vbYesNo)
            If ans = vbYes Then
                ' The flag is set before deleting, so the restart notice still appears if a delete
                ' fails partway. Such a failure is shown and the app's row stays.
                AxisVMNeedsRestart = True
                Dim PluginPath = Path.GetDirectoryName(axapp.FullExePath) & "\Plugins\"
                ' Searches Plugins and all its subfolders, matching any file whose name contains
                ' the app name anywhere, not only as a prefix.
                Dim files As IEnumerable(Of String) = Directory.GetFiles(PluginPath, "*", SearchOption.AllDirectories).Where(Function(fl) Path.GetFileName(fl).Contains(AppName)).Select(Function(fl) fl)

                Try
                    For Each fl As String In files

                        File.Delete(fl)
                    Next
                    ' The row is removed only after every matching file was deleted.
                    dgvApps.Rows.RemoveAt(e.RowIndex)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If

    End Sub

    Private Sub WelravikAppsManagerForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The notice appears once on closing, however many apps were uninstalled.
        If AxisVMNeedsRestart Then
            MsgBox(My.Resources.ResourceManager.GetString("btnAxisVMNewStart_" & AppLanguage))
        End If
    End Sub
End Class
