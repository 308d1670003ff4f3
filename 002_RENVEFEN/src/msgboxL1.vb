''' <summary>
''' A small form whose link labels each open a fixed web address through the shell, and whose button
''' closes the form.
''' </summary>
Public Class msgboxL1
    Private Sub LinkLabelApps_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelApps.LinkClicked
        ' Passing an address instead of a program path relies on the shell to hand it to the
        ' default browser.
        System.Diagnostics.Process.Start("www.welravik.example/axisvmapps")
    End Sub

    Private Sub LinkLabelFR_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelFR.LinkClicked
        System.Diagnostics.Process.Start("https://youtu.be/f02LzCGhRt8")
    End Sub

    Private Sub LinkLabelGER_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelGER.LinkClicked
        System.Diagnostics.Process.Start("https://youtu.be/sv5fPTw1E9A")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only this button closes the form; following a link leaves it open.
        Me.Close()
    End Sub
End Class
