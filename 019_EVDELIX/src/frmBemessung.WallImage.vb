' Builds the report's wall picture and domain list from the AxisVM model for this form's wall, and
' re-highlights the same wall domains whenever the form gains focus. Both methods treat the form's
' Tag as a one-based index into WallDomainArrays. Without a model, only a localized placeholder
' text is stored and no image. SetLanguage sets the resource suffix that this text uses, so it
' should run before GetWallImage.
Imports AxisVM
Imports System.Drawing.Drawing2D
Imports System.Linq
Imports System.Drawing.Imaging
Imports System.Math
Imports System.Runtime.InteropServices
Partial Public Class frmBemessung
    Inherits Form


    Private Sub GetWallImage()
        On Error GoTo L0

        If Not ClassAxisVMVariables.bolWithoutModel Then
            ClassAxisVMVariables.AxisApp.MainFormWindowState = EWindowState.wsMaximized
            ClassAxisVMVariables.AxisWindows.set_Display(1, EDisplay.dWireframe)
            ' Clearing the wall selection first leaves only this form's domains highlighted in the
            ' exported picture.
            ClassAxisVMVariables.AxisDomains.SelectAllWalls(ELongBoolean.lbFalse)
            Dim DomainIDs As New ArrayList
            Dim item As DomainInfos
            ' Tag is one-based, so subtracting one gives the array index.
            For Each item In ClassAxisVMVariables.WallDomainArrays(Me.Tag - 1)
                DomainIDs.Add(item.DomainID)
            Next
            ' Sorting gives the report an ascending list, e.g. IDs 7, 3, 5 become "3, 5, 7".
            DomainIDs.Sort()
            reportvaluestosendBEREICHE = String.Join(", ", DomainIDs.ToArray)

            For Each item In ClassAxisVMVariables.WallDomainArrays(Me.Tag - 1)
                ClassAxisVMVariables.AxisDomains.set_Selected(item.DomainID, ELongBoolean.lbTrue)
            Next
            ClassAxisVMVariables.AxisModel.Refresh()
            ClassAxisVMVariables.AxisWindows.set_View(1, EView.vPerspective)
            ClassAxisVMVariables.AxisModel.FitInView()

            ' A temporary file receives the exported window bitmap and is deleted after loading.
            Dim BitMapFileName As String = System.IO.Path.GetTempFileName()
            ClassAxisVMVariables.AxisWindows.SaveWindowToBitmap(1, EWindowColourMode.wcmColour, BitMapFileName)
            If System.IO.File.Exists(BitMapFileName) Then
                Dim objBMPc As New Bitmap(BitMapFileName)
                ' Copying into a new Bitmap releases the file, so the delete below can succeed.
                reportvaluestosendBILD = New Bitmap(objBMPc)
                objBMPc.Dispose()
            End If
            System.IO.File.Delete(BitMapFileName)
            DomainIDs = Nothing
        Else
            reportvaluestosendBEREICHE = My.Resources.ResourceManager.GetString("txtBerechOhneAxis" & ResourceEnding)
        End If
        Exit Sub
' Any failure above lands here, and the report values may then be only partly set.
L0:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & Reflection.MethodInfo.GetCurrentMethod.Name)
    End Sub

    Private Sub WallParam_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        On Error GoTo L0
        ' Re-selects this form's walls in the model so they match the active form.
        ClassAxisVMVariables.AxisDomains.SelectAllWalls(ELongBoolean.lbFalse)
        Dim item As DomainInfos
        For Each item In ClassAxisVMVariables.WallDomainArrays(Me.Tag - 1)
            ClassAxisVMVariables.AxisDomains.set_Selected(item.DomainID, ELongBoolean.lbTrue)
        Next
        ClassAxisVMVariables.AxisModel.Refresh()
        Me.BringToFront()
        Exit Sub
L0:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & Reflection.MethodInfo.GetCurrentMethod.Name)
    End Sub
    ''' <summary>
    ''' The suffix is appended to resource keys to choose the language variant.
    ''' </summary>
    Public Sub SetLanguage(_resEnding As String)
        ResourceEnding = _resEnding
    End Sub
End Class
