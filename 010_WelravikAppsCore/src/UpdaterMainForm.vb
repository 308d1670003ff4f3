' A form whose update button opens the DownloadUrl setting; its load, close and checkbox handlers
' do nothing.
Imports System.ComponentModel

Public Class UpdaterMainForm

    Public CurrentApps As AxisVMAppsSetupXML

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        ' Process.Start hands the URL string to the shell, which usually opens it in the default
        ' browser; the form stays open.
        System.Diagnostics.Process.Start(My.Settings.DownloadUrl)
    End Sub

    Private Sub UpdaterMainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    Private Sub UpdaterMainForm_Closed(sender As Object, e As EventArgs) Handles Me.Closed
    End Sub

    Private Sub UpdaterMainForm_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
    End Sub
End Class
