Imports System.IO

Public Class AppInfo
    Public Shared Sub ShowInfo(parentForm As Form, appname As String, versioninfo As String, releasenotestext As String, axisvmpath As String, ByVal isDemo As Boolean)

        '########################################################
        ' Zeigt eine Info mit Icon App-Name und Versionsnummer
        ' #######################################################
        'appname = App name for the form
        'versioninfo = Version number for the form. only the version number, the prefix "Version" will be added automatically when showing the info-screen
        'releasenotestext = Version-change-notes for the form. usually "frmAppInfo.releasenotes = My.Resources.ReleaseNotes.Replace(Chr(9), "    ")"
        '########################################################

        Dim readmePluginPath As String = Path.GetDirectoryName(axisvmpath)

        Dim AppInfo As AppInfoForm = New AppInfoForm
        AppInfo.releasenotes = releasenotestext
        ' The manual is expected in the Plugins folder beside the file named by axisvmpath.
        AppInfo.manualpath = readmePluginPath & "\Plugins\Welravik Manual.pdf"
        AppInfo.lblAppName.Text = appname
        AppInfo.lblVersion.Text = versioninfo
        AppInfo.lblDemo.Visible = isDemo

        If parentForm Is Nothing Then
            AppInfo.Size = New Size(620, 350)
            AppInfo.StartPosition = FormStartPosition.CenterScreen
            AppInfo.ShowDialog()
            AppInfo.Dispose()
        Else
            Dim newbg As frmBackground = New frmBackground
            newbg.Dock = DockStyle.Fill
            ' Never smaller than the 620x350 standalone size; a 400x600 parent gives 620x600.
            newbg.Size = New Size(Math.Max(620, parentForm.Size.Width), Math.Max(350, parentForm.Size.Height))
            newbg.StartPosition = FormStartPosition.CenterParent
            newbg.addTopForm(AppInfo)

            newbg.Location = parentForm.Location
            ' Show with an owner does not block, so in this branch ShowInfo returns while the info
            ' is still open; the other branch waits in ShowDialog.
            newbg.Show(parentForm)
        End If
    End Sub
End Class
