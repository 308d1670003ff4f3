''' <summary>Grid of the zone IDs per cell that SetReinforcement fills while grouping.</summary>
Public Class frmDebugGrid
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridDebug As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}

    Public Sub New()
        Controls.Add(DataGridDebug)
    End Sub
End Class
