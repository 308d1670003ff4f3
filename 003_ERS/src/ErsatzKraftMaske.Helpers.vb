Imports AxisVM
Imports Welravik.Apps.Core
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class ErsatzKraftMaske
    Inherits System.Windows.Forms.Form

    Public Delegate Sub AxisVMModelSelectionProcessingChangedHandler(ByVal Index As Integer, ByVal NewStatus As AxisVM.ELongBoolean)


    ''' <summary>
    ''' function that searches for a unique material value within MaterialUniqueValues, for function "Array.FindAll()"
    ''' </summary>
    ''' <returns>True/False</returns>
    Function searchfunc(ByVal s As AxisVM.EMaterialType) As Boolean
        ' i must hold the wanted index before this is passed to Array.FindAll, because the
        ' predicate compares against MaterialUniqueValues(i) and gets no index of its own.
        If (s = MaterialUniqueValues(i)) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Tab control for the different building materials (change of appearance for the different selected tabs)
    ''' </summary>
    Private Sub TabControl2_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl2.DrawItem
        Dim rotatedTC As System.Windows.Forms.TabControl = CType(sender, System.Windows.Forms.TabControl)
        Dim g As Graphics = e.Graphics
        Dim s As String = rotatedTC.TabPages(e.Index).Text
        Dim sz As SizeF = g.MeasureString(s, rotatedTC.Font)
        Dim pointX As Integer = e.Bounds.Left + 6
        ' The caption starts 6 px in from the tab's left edge and is centred vertically; for a tab
        ' 80 px high and text 14 px high it sits at Top + 33.
        Dim pointY As Integer = CInt(e.Bounds.Top + (e.Bounds.Height - sz.Height) / 2)
        g.DrawString(s, rotatedTC.Font, Brushes.Black, pointX, pointY)
    End Sub


    ''' <summary>
    ''' Button Support: Link to the support website
    ''' </summary>
    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        ' Going through "cmd /c start" opens the link with the shell's default handler.
        Process.Start("cmd", "/c start " & AppsResourceManager.GetSupportLink())
    End Sub


End Class
