''' <summary>
''' The class subscribes to its base class's Load event, and the handler runs no code.
''' </summary>
Public Class Table
    Private Sub Table_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
