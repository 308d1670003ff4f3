''' <summary>
''' Opens a fixed web page when the link is clicked, and on load fills the caption and label from
''' resources whose keys end with frm3Dto2D.ResourceEnding, so each ending selects its own text.
''' </summary>
Public Class frmDemoLink
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Call System.Diagnostics.Process.Start("http://video.example/demo")
    End Sub
    Private Sub frmDemoLink_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = My.Resources.ResourceManager.GetString("str_Ungultige_Lizenz" & frm3Dto2D.ResourceEnding)

        Label1.Text = My.Resources.ResourceManager.GetString("str_Keine_gultige_Lizenz" & frm3Dto2D.ResourceEnding)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub
End Class
