' Exports the results shown in this form's two list views to a text file. Callers set the public
' fields ResEnd and DesignCode before saving, because they select the resource strings for the
' file's headings. The save button asks for a folder and writes a fixed-name file there: a title
' line, the LastList rows, then the ParamList rows. It then opens that file and closes the form.
' Hover handlers swap button backgrounds.
Imports System.IO
Imports System.Drawing.Drawing2D


Public Class LastenMaske

    ''' <summary>
    ''' Suffix appended to the resource keys "Ersatzkraft", "EU_typ1", "EU_typ2" and "Parameter" to
    ''' pick a matching string variant.
    ''' </summary>
    Public ResEnd As String
    ''' <summary>
    ''' "SIA" selects the SIA_261 label and "EU1" the EU_typ1 label; any other value, including
    ''' Nothing, falls through to EU_typ2.
    ''' </summary>
    Public DesignCode As String

    Private Sub LastenMaske_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub


    Private Sub btnSavetoTXT_Click(sender As Object, e As EventArgs) Handles btnSavetoTXT.Click


        Dim fol As New FolderBrowserDialog()
        Dim result As DialogResult = fol.ShowDialog()

        ' On OK the file is written and the form closed; a result other than OK or None leaves the
        ' loop without writing anything.
        While (True)
            If (result = DialogResult.OK) Then
                Dim file As String = fol.SelectedPath
                Dim line As String = ""

                ' The file name is fixed, so saving again into the same folder overwrites the
                ' earlier export.
                Using sw As StreamWriter = New StreamWriter(file & "\Ersatzkräfte.txt")
                    line = vbTab & My.Resources.ResourceManager.GetString("Ersatzkraft" & ResEnd)

                    If DesignCode = "SIA" Then
                        line = line & " (" & My.Resources.ResourceManager.GetString("SIA_261") & ") "
                    ElseIf DesignCode = "EU1" Then
                        line = line & " (" & My.Resources.ResourceManager.GetString("EU_typ1" & ResEnd) & ") "
                    Else
                        line = line & " (" & My.Resources.ResourceManager.GetString("EU_typ2" & ResEnd) & ") "
                    End If

                    sw.WriteLine(line)
                    sw.WriteLine("")

                    line = vbTab & LastList.Columns.Item(1).Text & " | " & LastList.Columns.Item(2).Text
                    sw.WriteLine(line)
                    sw.WriteLine(vbTab & "-----------------------")

                    ' Each row reads sub-items 0 to 2, so every LastList item needs at least three
                    ' sub-items; ParamList rows need two.
                    For Each lvItem As ListViewItem In LastList.Items
                        line = lvItem.SubItems(0).Text & " = " & lvItem.SubItems(1).Text & "  | " & lvItem.SubItems(2).Text
                        sw.WriteLine(line)
                    Next

                    line = vbTab & My.Resources.ResourceManager.GetString("Parameter" & ResEnd)
                    sw.WriteLine(line)
                    sw.WriteLine(vbTab & "-----------------------")

                    For Each lvItem As ListViewItem In ParamList.Items
                        line = vbTab & lvItem.SubItems(0).Text & " = " & lvItem.SubItems(1).Text
                        sw.WriteLine(line)
                    Next

                End Using
                ' Runs after the Using block has closed the writer, so the file is complete when
                ' the associated program opens it.
                System.Diagnostics.Process.Start(file & "\Ersatzkräfte.txt")
                Me.Close()
            ElseIf (result = DialogResult.None) Then
                Continue While
            End If
            Exit While
        End While

    End Sub

    Private Sub btnSchliessen_Click(sender As Object, e As EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btns_MouseEnter(sender As Object, e As EventArgs) Handles btnSchliessen.MouseEnter, btnSavetoTXT.MouseEnter
        Dim clickedhButton As Button = CType(sender, Button)
        clickedhButton.BackgroundImage = My.Resources.nav_bg_active
    End Sub

    Private Sub btns_Mouseleave(sender As Object, e As EventArgs) Handles btnSchliessen.MouseLeave, btnSavetoTXT.MouseLeave
        Dim clickedhButton As Button = CType(sender, Button)
        clickedhButton.BackgroundImage = My.Resources.nav_bg_inactive
    End Sub

End Class
