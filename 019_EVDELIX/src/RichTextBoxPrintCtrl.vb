Imports System.Drawing.Printing

Namespace RichTextBoxPrintCtrl
    ''' <summary>
    ''' A RichTextBox that prints its text page by page: Print draws the characters from charFrom to
    ''' charTo that fit into the page's margins and returns where the next page starts.
    ''' </summary>
    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        Public Function Print(charFrom As Integer, charTo As Integer, e As PrintPageEventArgs) As Integer
            Dim rest As String = Text.Substring(charFrom, charTo - charFrom)
            Dim fitted, lines As Integer
            Using format As New StringFormat(StringFormat.GenericTypographic)
                format.Trimming = StringTrimming.Word
                e.Graphics.MeasureString(rest, Font, e.MarginBounds.Size, format, fitted, lines)
                e.Graphics.DrawString(rest.Substring(0, fitted), Font, Brushes.Black, e.MarginBounds, format)
            End Using
            Return charFrom + Math.Max(fitted, 1)
        End Function
    End Class
End Namespace
