''' <summary>
''' Shows an information panel with buttons for release notes, the manual and support, and dismisses
''' itself when clicked almost anywhere on its surface. The caller sets releasenotes and manualpath
''' before the buttons are used. Clicks on the form, panels or labels close the hosting parent form
''' if there is one, otherwise this form.
''' </summary>
Public Class AppInfoForm
    ''' <summary>
    ''' Passed unchanged to a modal ReleaseNotesForm.
    ''' </summary>
    Public releasenotes As String
    ''' <summary>
    ''' Started through the shell, so it opens with the program associated with its type.
    ''' </summary>
    Public manualpath As String

    Private Sub AppInfoForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BtnReleases_Click(sender As Object, e As EventArgs) Handles BtnReleases.Click

        Dim frm As New ReleaseNotesForm With {
            .releasenotes = Me.releasenotes
        }
        ' TopMost keeps the dialog in front, and ShowDialog blocks until it closes.
        frm.TopMost = True
        frm.ShowDialog()

    End Sub

    Private Sub btnManual_Click(sender As Object, e As EventArgs) Handles btnManual.Click
        System.Diagnostics.Process.Start(Me.manualpath)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)

    End Sub

    Private Sub AppInfoForm_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick

        ' When embedded in a host form, the whole host closes, not just this panel.
        If Me.ParentForm IsNot Nothing Then
            Me.ParentForm.Close()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        ' Going through cmd's start command lets the system's associated handler open the link.
        System.Diagnostics.Process.Start("cmd", "/c start " & My.Resources.SupportLink)
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click, Label3.Click, lblVersion.Click, lblVersionText.Click, lblDemo.Click, lblAppName.Click

        If Me.ParentForm IsNot Nothing Then
            Me.ParentForm.Close()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub Panel1_Click(sender As Object, e As EventArgs) Handles Panel1.Click

        If Me.ParentForm IsNot Nothing Then
            Me.ParentForm.Close()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub TableLayoutPanel1_Click(sender As Object, e As EventArgs) Handles TableLayoutPanel1.Click

        If Me.ParentForm IsNot Nothing Then
            Me.ParentForm.Close()
        Else
            Me.Close()
        End If

    End Sub
End Class
