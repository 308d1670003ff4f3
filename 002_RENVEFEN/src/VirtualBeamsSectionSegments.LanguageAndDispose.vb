' Handles the form's own events: stores the chosen virtual-beam mode as 0, 1 or 2 and saves it at
' once, switches the language from the combo box, opens the support link, and disposes the form's
' components before the base form.
Imports System.ComponentModel
Imports Welravik.Apps.Core

Partial Public Class VirtualBeamsSectionSegments
    Inherits System.Windows.Forms.Form

    Private Sub VirtualBeamsSectionSegments_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ClosedbyCode = False
    End Sub

    Private Sub RDB_VB_set_CheckedChanged(sender As Object, e As EventArgs) Handles RDB_VB_setVBseparately.CheckedChanged, RDB_VB_setVBgroupes.CheckedChanged, RDB_VB_setVBgroupesVertical.CheckedChanged
        ' The first checked button wins: grouped gives 0, separately 1, grouped vertical 2. If
        ' none is checked, the stored value stays unchanged.
        If RDB_VB_setVBgroupes.Checked Then
            My.Settings.RDB_VB_setVB = 0
        ElseIf RDB_VB_setVBseparately.Checked Then
            My.Settings.RDB_VB_setVB = 1
        ElseIf RDB_VB_setVBgroupesVertical.Checked Then
            My.Settings.RDB_VB_setVB = 2
        End If

        My.Settings.Save()
    End Sub

    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged
        If Not changefromcode Then
            ' For example, selecting "EN" sets ResourceEnding to "_EN".
            ResourceEnding = "_" & cbSprache.SelectedItem
            SetLanguage()
        End If
    End Sub

    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        Process.Start(AppsResourceManager.GetSupportLink())
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
