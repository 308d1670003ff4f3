''' <summary>
''' The samples of the element shown in TSV as a table, one TableRow per sample.
''' </summary>
Public Class DataTable
    Inherits Form

    Public Sub New(handler As DataHandler)
        Dim rows As New List(Of TableRow)
        If handler.dblExploit IsNot Nothing Then
            For i As Integer = 0 To handler.dblExploit.Length - 1
                rows.Add(New TableRow(handler.dblMemberX(i), handler._axialForces(i), handler._shearY(i), handler._shearZ(i), handler._torsionMoment(i),
                                      handler._momentY(i), handler._momentZ(i), handler._momentYDerivative(i), Math.Round(handler.dblExploit(i), 4)))
            Next
        End If
        Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = rows}
        Controls.Add(grid)
        Text = "Table"
        Size = New Size(900, 400)
    End Sub
End Class
