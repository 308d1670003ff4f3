''' <summary>
''' Acts as a backdrop that carries an owned top form over its client area and closes on a click.
''' Resize, move and layout events copy position and size onto the top form, and clicks on its
''' controls close this form too.
''' </summary>
Public Class frmBackground

    Dim TopForm As Form


    Private Sub frmBackground_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub frmBackground_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Magenta becomes the transparency key, so the top form's background shows through. Click
    ''' handlers are added three levels deep; LinkLabel1, btnManual and BtnReleases are excluded
    ''' only at the deepest level.
    ''' </summary>
    Public Sub addTopForm(_topForm As Form)
        TopForm = _topForm
        TopForm.BackColor = Color.Magenta

        TopForm.TransparencyKey = TopForm.BackColor
        ' As an owned form, TopForm stays above this form and closes with it.
        Me.AddOwnedForm(TopForm)
        For Each oControl As Control In TopForm.Controls
            For Each InnerControl As Control In oControl.Controls
                For Each innerinnerControl As Control In InnerControl.Controls
                    If innerinnerControl.Name <> "LinkLabel1" And innerinnerControl.Name <> "btnManual" And innerinnerControl.Name <> "BtnReleases" Then
                        AddHandler innerinnerControl.Click, AddressOf Me.ClickHandler
                    End If
                Next
                AddHandler InnerControl.Click, AddressOf Me.ClickHandler
            Next
            AddHandler oControl.Click, AddressOf Me.ClickHandler
        Next
        TopForm.Enabled = True

        TopForm.Show()

    End Sub


    Private Sub frmBackground_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' Keeps the top form at this form's location and sized to its client area.
    ''' </summary>
    Private Sub frmBackground_Resize(sender As Object, e As EventArgs) Handles Me.SizeChanged, Me.Move, Me.Layout
        If TopForm IsNot Nothing Then
            TopForm.Location = Me.Location
            TopForm.Size = Me.ClientSize
        End If

    End Sub

    Private Sub ClickHandler()
        Me.Close()
    End Sub

End Class
