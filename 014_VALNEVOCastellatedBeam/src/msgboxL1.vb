''' <summary>
''' Demo notice: the caller puts the text into demo_explanation and shows the form modally.
''' </summary>
Public Class msgboxL1
    Inherits System.Windows.Forms.Form

    Friend WithEvents demo_explanation As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(10)}
    Friend WithEvents Button1 As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}

    Public Sub New()
        Text = "Demo"
        ClientSize = New Size(400, 150)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterParent
        AcceptButton = Button1
        Controls.Add(demo_explanation)
        Controls.Add(Button1)
    End Sub
End Class
