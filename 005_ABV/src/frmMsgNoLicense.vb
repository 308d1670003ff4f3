''' <summary>
''' Form telling the user no valid license exists; on load it fills its caption and label from
''' language-specific resources, and its link opens a web page.
''' </summary>
Public Class frmMsgNoLicense

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("https://www.youtube.com/watch?v=7N0XpyDoKQY&list=PLLGthI3xCLvo3ckQyQ2jKky8Qk4jy6YAM")
    End Sub

    Private Sub frmMsgNoLicense_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Resource keys end with the language suffix; if no key matches, GetString returns
        ' Nothing.
        Me.Text = My.Resources.Resources.ResourceManager.GetString("str_ungultige_lizenz_" + SharedVariables.Resourcelang)
        Me.Label1.Text = My.Resources.Resources.ResourceManager.GetString("str_keine_gultige_lizenz_fur_das_app_" + SharedVariables.Resourcelang)

    End Sub
End Class
