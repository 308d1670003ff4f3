' Reports this assembly's version under a fixed module name and asks the shared updater whether a
' newer one exists. ShowInfo hands the full version string and release notes to the info dialog;
' ClosetoUpdate logs the start and checks for updates in the Plugins folder beside the given path.
Imports System.Reflection
Imports Welravik.Apps.Core

Public Class CyvoTroInfo
    Public Shared Property Modul As String = "VALNEVO"
    Public Shared Property Version As Integer = Assembly.GetExecutingAssembly.GetName.Version.Major
    Public Shared Property Subversion As Integer = Assembly.GetExecutingAssembly.GetName.Version.Minor
    Public Shared Property Release As Integer = Assembly.GetExecutingAssembly.GetName.Version.Build

    Public Shared Sub ShowInfo(AxPath As String, frm As Windows.Forms.Form)
        AppInfo.ShowInfo(frm, "CyvoTro", System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString, My.Resources.ReleaseNotes, AxPath, "False")
    End Sub

    Public Shared Function ClosetoUpdate(axisvmversion As Integer,
                                         lizenznehmer As String,
                                         dongle As Integer,
                                         AxPath As String,
                                         AxLanguage As String) As Boolean

        Dim ModulInfo = New ModulInfo With
                        {
                          .ModulName = Modul,
                          .InstallierteVersion = New VersionInfo(Version, Subversion, Release)
                        }


        Dim pf_Path As String = IO.Path.GetDirectoryName(AxPath)
        Dim res As EUpdaterResult
        ' Str puts a leading space before non-negative numbers, so dongle 7 is logged as " 7".
        AppUseLogger.LogAppStart(Str(dongle), Modul, Str(Version))

        ' Without CheckOnStart's approval no check runs and False is returned.
        If WelravikUpdater.CheckOnStart(pf_Path & "\Plugins\") Then
            ' Language is reduced to letters and spaces: "en-US" becomes "enUS".
            res = WelravikUpdater.RunUpdateCheck(New List(Of ModulInfo)({ModulInfo}),
                                                axisvmversion,
                                                lizenznehmer,
                                                dongle,
                                                pf_Path & "\Plugins\",
                                                True,
                                                System.Text.RegularExpressions.Regex.Replace(AxLanguage, "[^a-zA-Z ]", ""))
            If res = EUpdaterResult.urUpdate Then
                'Update vorhanden!
                Return True
            End If
        End If
        Return False
    End Function

End Class
