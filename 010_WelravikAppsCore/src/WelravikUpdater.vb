' Finds newer versions of the installed plug-in modules and asks the user through the updater
' dialog. RunUpdateCheck drives the flow. GetAllInformationAboutInstalledApps fetches the setup
' XML through GetCurrentApps, picks the entry for the requested version, reads module file
' versions through GetInstalledVersionsFromFiles and attaches the offered versions. The start-up
' checkbox is loaded through CheckOnStart and written back to updater.ini after the dialog closes.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Xml.Serialization

Public Class WelravikUpdater
    Public Shared Function CheckOnStart(axisVmPluginsPath As String) As Boolean
        Dim startInfo As UpdaterStartInfo

        Dim updaterIniPath = axisVmPluginsPath + "updater.ini"
        If (File.Exists(updaterIniPath)) Then
            Dim fs As Stream = File.OpenRead(updaterIniPath)
            Dim fr As New StreamReader(fs)

            Dim serializer As New XmlSerializer(GetType(UpdaterStartInfo))

            Try
                startInfo = serializer.Deserialize(fr)
            Catch ex As Exception
                ' Closing the reader also closes the underlying file stream before the default is
                ' returned.
                fr.Close()
                Return True
            End Try

            fr.Close()
            fs.Dispose()

            Return startInfo.checkatstartup
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns an empty list when the setup XML could not be fetched or has no entry for the chosen
    ''' version. On those early returns, hasNewerAxisVMVersion keeps whatever value the caller gave
    ''' it.
    ''' </summary>
    Public Shared Function GetAllInformationAboutInstalledApps(axisvmversion As Integer, axisVmPluginsPath As String, ByRef hasNewerAxisVMVersion As Boolean) As List(Of ModulInfo)

        Dim installedVersions As New List(Of ModulInfo)
        Dim appsSetupXML As AxisVMAppsSetupXML = GetCurrentApps()
        Dim versionInfo As SetupVersionXML

        If appsSetupXML Is Nothing Then
            Return installedVersions
        End If

        ' A request above every listed version is clamped to the highest one; for example, 7 with
        ' entries 5 and 6 uses 6. Max needs SetupVersion to hold at least one entry.
        If appsSetupXML.SetupVersion.Max(Function(x) x.AxisVMVersion) < axisvmversion Then
            axisvmversion = appsSetupXML.SetupVersion.Max(Function(x) x.AxisVMVersion)
        End If

        versionInfo = appsSetupXML.SetupVersion.Find(Function(x) x.AxisVMVersion = axisvmversion)
        If versionInfo Is Nothing Then
            Return installedVersions
        End If

        installedVersions = GetInstalledVersionsFromFiles(axisVmPluginsPath, versionInfo)

        If Not versionInfo Is Nothing Then
            For Each innerModule In installedVersions
                ' Matches Modul against ModulName; modules with no match keep AktuelleVersion as
                ' it was.
                Dim updatableApp As AppsXML = versionInfo.Apps.Find(Function(x) x.Modul = innerModule.ModulName)

                If updatableApp IsNot Nothing Then
                    innerModule.AktuelleVersion = New VersionInfo(updatableApp.Version, updatableApp.Subversion, updatableApp.Release)
                End If
            Next
        End If

        ' Because of the clamp, this is True only when the request was below the highest entry: 5
        ' with entries 5 and 6 gives True, and 7 gives False.
        If appsSetupXML.SetupVersion.Max(Function(y) y.AxisVMVersion) > axisvmversion Then
            hasNewerAxisVMVersion = True
        Else
            hasNewerAxisVMVersion = False
        End If

        Return installedVersions
    End Function

    Public Shared Function RunUpdateCheck(modulenToCheck As List(Of ModulInfo), axisvmversion As Integer, kundenname As String, dongle As Integer, axisVmPluginsPath As String, startedFromApp As Boolean, UpdaterLanguage As String) As EUpdaterResult

        ' Resource keys are built as the name, an underscore and the language, such as
        ' "KeineUpdates_DE", so only these three suffixes are let through.
        If UpdaterLanguage <> "EN" And UpdaterLanguage <> "FR" And UpdaterLanguage <> "DE" Then
            UpdaterLanguage = "EN"
        End If

        'Is newer axisvm version available?
        Dim hasNewerVersion As Boolean
        Dim currentInstalledApps = GetAllInformationAboutInstalledApps(axisvmversion, axisVmPluginsPath, hasNewerVersion)

        ' When started from an app, the caller's list and its installed versions are kept and only
        ' the offered version is copied in. Otherwise the fetched list replaces the caller's list.
        If startedFromApp Then
            'Populate the actual installed versions to be displayed
            For Each appToCheck In modulenToCheck
                Dim innerModule As ModulInfo = currentInstalledApps.Find(Function(x) x.ModulName = appToCheck.ModulName)

                If innerModule IsNot Nothing Then
                    appToCheck.AktuelleVersion = innerModule.AktuelleVersion
                End If
            Next
        Else
            modulenToCheck = currentInstalledApps
        End If

        If modulenToCheck Is Nothing Then
            Return EUpdaterResult.urIgnore
        End If

        Dim mainForm As New UpdaterMainForm()

        Dim appsWithUpdate = modulenToCheck.FindAll(Function(x) x.NeedsUpdate())

        mainForm.CheckBox1.Text = My.Resources.ResourceManager.GetString("CheckBoxStart" + "_" + UpdaterLanguage)
        mainForm.CheckBox1.Checked = CheckOnStart(axisVmPluginsPath)

        ' A newer listed version takes precedence over module updates and hides the grid;
        ' btnUpdate is made visible only in the update branch.
        If hasNewerVersion Then
            'Newer version
            mainForm.Label1.Text = My.Resources.ResourceManager.GetString("neueVersion" + "_" + UpdaterLanguage)
            mainForm.dgvAppsToUpdate.DataSource = Nothing
            mainForm.dgvAppsToUpdate.Visible = False
        ElseIf Not appsWithUpdate Is Nothing And appsWithUpdate.Count > 0 Then
            'Updates available
            Dim bind As New BindingList(Of ModulInfo)(appsWithUpdate)
            mainForm.Label1.Text = My.Resources.ResourceManager.GetString("UpdateGefunden" + "_" + UpdaterLanguage)
            mainForm.dgvAppsToUpdate.DataSource = bind
            mainForm.btnUpdate.Visible = True
        Else
            'No update available
            If startedFromApp Then
                ' When started from an app with nothing to report, returns before any dialog is
                ' shown and leaves updater.ini untouched.
                Return EUpdaterResult.urIgnore
            Else
                mainForm.Label1.Text = My.Resources.ResourceManager.GetString("KeineUpdates" + "_" + UpdaterLanguage)
                mainForm.dgvAppsToUpdate.DataSource = Nothing
                mainForm.dgvAppsToUpdate.Visible = False
            End If
        End If

        mainForm.dgvAppsToUpdate.Refresh()

        Dim result = mainForm.ShowDialog()

        ' The checkbox state is saved after every shown dialog, whatever the result; StreamWriter
        ' creates or overwrites the file.
        Dim startInfo As New UpdaterStartInfo()
        startInfo.checkatstartup = mainForm.CheckBox1.Checked
        Dim updaterIniPath = axisVmPluginsPath + "updater.ini"
        Dim serializer As New XmlSerializer(GetType(UpdaterStartInfo))
        Dim writer As New StreamWriter(updaterIniPath)
        serializer.Serialize(writer, startInfo)
        writer.Close()

        ' Any other close result, including Cancel or closing the window, gives urIgnore.
        If result = DialogResult.Yes Then
            Return EUpdaterResult.urUpdate
        Else
            Return EUpdaterResult.urIgnore
        End If
    End Function

    Public Shared Function GetInstalledVersionsFromFiles(axisVmPluginsPath As String, currentAppsInfoForAxisVMVersion As SetupVersionXML) As List(Of ModulInfo)

        Dim currentVersions As New List(Of ModulInfo)

        Try


            For Each innerModule As AppsXML In currentAppsInfoForAxisVMVersion.Apps

                Dim fullFileModuleName As String

                fullFileModuleName = axisVmPluginsPath + innerModule.FileName

                If System.IO.File.Exists(fullFileModuleName) Then
                    Dim versionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(fullFileModuleName)

                    Dim modInfo As New ModulInfo() With {
                        .InstallierteVersion = New VersionInfo(versionInfo.FileMajorPart, versionInfo.FileMinorPart, versionInfo.FileBuildPart),
                        .ModulName = innerModule.Modul,
                        .ModulFullName = innerModule.FullName
                        }

                    currentVersions.Add(modInfo)

                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + (currentAppsInfoForAxisVMVersion Is Nothing).ToString())
        End Try

        Return currentVersions
    End Function

    ''' <summary>
    ''' Reads the XML from the SetupInfoUrl setting. Any failure shows the message and returns
    ''' Nothing, which GetAllInformationAboutInstalledApps turns into an empty list.
    ''' </summary>
    Public Shared Function GetCurrentApps() As AxisVMAppsSetupXML
        Dim url As String = My.Settings.SetupInfoUrl
        Dim wClient As New WebClient()
        Try
            'Needed for older .NET versions (4.0?)
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            ' The SecurityProtocol set above applies to every later connection in the process, not
            ' only this one.
            Dim fs As System.IO.Stream = wClient.OpenRead(url)
            Dim fr As New StreamReader(fs)

            Dim serializer As New XmlSerializer(GetType(AxisVMAppsSetupXML))

            Dim result = serializer.Deserialize(fr)
            fr.Close()

            Return result

        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try

    End Function

End Class
