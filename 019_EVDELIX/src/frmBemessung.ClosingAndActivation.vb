' Hides this form instead of closing it, and highlights its wall domains in the AxisVM model each
' time it is activated. A user close while CloseAllowed is false saves the model and shows AxisVM.
' Activation clears the wall selection, selects this form's domains, and matches AxisVM's
' visibility to cbAxisZeigen.
Partial Public Class frmBemessung
    Inherits System.Windows.Forms.Form

#Region "Form Sicherheit"

    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)

        ' Closes for any other reason, or once CloseAllowed is set, go ahead unchanged.
        If Not CloseAllowed And e.CloseReason = CloseReason.UserClosing Then

            Me.BringToFront()
            Me.Hide()
            Me.Owner.Focus()
            Owner.BringToFront()
            AxisModel.SaveToFile(AxisModel.FileName, AxisVM.ELongBoolean.lbTrue)
            AxisApp.Visible = AxisVM.ELongBoolean.lbTrue
            ' Cancelling turns the close into a hide, so the form instance and its state remain.
            e.Cancel = True

        End If


    End Sub
    Function GetAllControls(ctrls As System.Collections.IList) _
               As List(Of Control)

        Dim allControls As New List(Of Control)
        ' Depth-first: each control is added before all of its descendants.
        For Each ctrl As Control In ctrls
            allControls.Add(ctrl)
            Dim subCtrls As List(Of Control) = GetAllControls(ctrl.Controls)
            allControls.AddRange(subCtrls)
        Next
        Return allControls
    End Function
#End Region

#Region "Master Child"
    Private Sub WallParam_Activated(sender As Object, e As EventArgs) Handles Me.Activated 'Bei jedem Start soll das richtige Wandgebiet hervorgehoben werde
        On Error GoTo er_
        AxisDomains.SelectAllWalls(AxisVM.ELongBoolean.lbFalse)
        ' Tag is one-based here: a Tag of 1 reads WallDomainArrays(0).
        For Each DomInfo In WallDomainArrays(Me.Tag - 1)
            AxisDomains.set_Selected(DomInfo.DomainID, AxisVM.ELongBoolean.lbTrue)
        Next

        AxisModel.Refresh()


        If Me.Visible Then
            Me.BringToFront()
            Me.Focus()
        End If


        ' Visibility is written only when it differs from the checkbox.
        If AxisApp.Visible = AxisVM.ELongBoolean.lbFalse And cbAxisZeigen.Checked = True Then
            AxisApp.Visible = AxisVM.ELongBoolean.lbTrue
        ElseIf AxisApp.Visible = AxisVM.ELongBoolean.lbTrue And cbAxisZeigen.Checked = False Then
            AxisApp.Visible = AxisVM.ELongBoolean.lbFalse
        End If
        Exit Sub

er_:
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name) 'Zeigt in einer Messagebox den Übeltäter an
    End Sub


#End Region


End Class
