''' <summary>
''' Help for the castellated beam form: its parameters and buttons, in the language the owner form shows.
''' </summary>
Public Class frmHelp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the whole client area; its text is set only when the form loads.
    ''' </summary>
    Friend WithEvents HelpText As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(10)}

    Public Sub New()
        ClientSize = New Size(460, 260)
        StartPosition = FormStartPosition.CenterParent
        Controls.Add(HelpText)
    End Sub

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' TryCast yields Nothing when the form has no owner or the owner is another form type.
        Dim owner = TryCast(Me.Owner, castellatedbeam)
        ' The suffix picks the language variant of each key, so "title" with "_DE" reads
        ' "title_DE".
        Dim ending As String = If(owner Is Nothing, "_DE", owner.ResourceEnding)
        Dim r = My.Resources.ResourceManager
        Text = r.GetString("title" & ending)
        ' Missing keys give Nothing, which & joins as empty text.
        HelpText.Text = r.GetString("text_1" & ending) & ": phi [°]" & vbCrLf & r.GetString("text_2" & ending) & ": e [m]" & vbCrLf &
            r.GetString("text_3" & ending) & ": h1 [m]" & vbCrLf & r.GetString("tbxhtotValue" & ending) & ": htot [m]" & vbCrLf & vbCrLf &
            r.GetString("explanation" & ending) & vbCrLf & vbCrLf & r.GetString("btnCastelledBeam" & ending) & vbCrLf & r.GetString("explanationBtnSetBack" & ending)
    End Sub
End Class
