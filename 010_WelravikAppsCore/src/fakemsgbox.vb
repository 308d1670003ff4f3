''' <summary>
''' Shows the demo-version text in a rich text box; a link click opens the link, and either that or
''' the button closes the form.
''' </summary>
Public Class fakemsgbox

    ''' <summary>
    ''' Suffix on the resource key, e.g. "DEMOVERSION_EN"; it must be set before Load to take
    ''' effect.
    ''' </summary>
    Public ResEnd As String = "_EN"

    Private Sub fakemsgbox_Load(sender As Object, e As EventArgs) Handles Me.Load
        RichTextBox1.Text = My.Resources.ResourceManager.GetString("DEMOVERSION" & ResEnd)
    End Sub

    Private Sub RichTextBox1_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        Process.Start(e.LinkText)
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
