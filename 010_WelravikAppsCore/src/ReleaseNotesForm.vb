' Fills the list box with slash-separated release notes when the form opens, but only if the list
' is still empty.
Option Compare Text

Public Class ReleaseNotesForm
    Public releasenotes As String

    Private Sub ReleaseNotesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim releasenotesArray As String()
        Dim Index As Integer

        If ListBox1.Items.Count <= 0 Then
            releasenotesArray = Split(releasenotes, "/")
            ' The loop stops at the last index without adding that entry, so "a/b/" yields "a" and
            ' "b".
            While Not Index = UBound(releasenotesArray)
                ListBox1.Items.Add(releasenotesArray(Index))
                Index = Index + 1
            End While

        End If

    End Sub
End Class
