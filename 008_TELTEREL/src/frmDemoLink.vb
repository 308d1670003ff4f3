''' <summary>
''' A small form whose link label, when clicked, passes a demo video address to Process.Start.
''' </summary>
Public Class frmDemoLink

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://video.example/lastuebertragung-demo")
    End Sub

    Private Sub frmDemoLink_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
