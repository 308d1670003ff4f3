''' <summary>
''' Recolors Windows Forms controls with the ColorConstants palette. ApplyTheme walks the control
''' tree depth-first, and in its own code it only sets the logo on controls whose name contains
''' "pblogo". Each type-specific painter sets colors once from the control's current state. The
''' button painter also hooks mouse events, so IsPrimaryStyle picks the orange or gray family on
''' every hover, press and release.
''' </summary>
Public Module UIHelper

    ''' <summary>
    ''' The name test lowercases first, so "pbLogo" and "PBLOGO1" both match. A matched control goes
    ''' to a PictureBox parameter, so it has to be a PictureBox or the conversion fails at run time.
    ''' </summary>
    Public Sub ApplyTheme(control As Control)
        If control.Name.ToLower().Contains("pblogo") Then
            ApplyLogo(control)
        End If

        For Each ctrl As Control In control.Controls
            ApplyTheme(ctrl)
        Next ctrl
    End Sub

    ''' <summary>
    ''' Handlers are removed before they are added, so theming the same button twice still leaves
    ''' one subscription per event. Removing a handler that was never attached has no effect.
    ''' </summary>
    Private Sub ApplyButtonTheme(button As Button)
        ' Check if the button should have the "Primary" or "Secondary" style
        Dim isPrimaryButton = IsPrimaryStyle(button)

        ' Select colors based on the button type
        Dim primaryColor As Color = If(isPrimaryButton, ColorConstants.PrimaryButton, ColorConstants.SecondaryButton)

        ' Set the base properties
        button.BackColor = primaryColor
        button.ForeColor = Color.White
        button.FlatStyle = FlatStyle.Flat
        ' With flat style and no border the button draws as a plain fill of BackColor, which is
        ' the property the mouse handlers below change.
        button.FlatAppearance.BorderSize = 0

        ' Bind hover and state events
        RemoveHandler button.MouseEnter, AddressOf Button_MouseEnter
        RemoveHandler button.MouseLeave, AddressOf Button_MouseLeave
        RemoveHandler button.MouseDown, AddressOf Button_MouseDown
        RemoveHandler button.MouseUp, AddressOf Button_MouseUp

        AddHandler button.MouseEnter, AddressOf Button_MouseEnter
        AddHandler button.MouseLeave, AddressOf Button_MouseLeave
        AddHandler button.MouseDown, AddressOf Button_MouseDown
        AddHandler button.MouseUp, AddressOf Button_MouseUp
    End Sub

    Private Sub ApplyGroupBoxTheme(groupBox As GroupBox)
        groupBox.BackColor = ColorConstants.Background
        groupBox.ForeColor = ColorConstants.Text
    End Sub

    ''' <summary>
    ''' Colors come from Checked and Enabled at the moment of the call. No event is hooked, so later
    ''' state changes keep the old colors.
    ''' </summary>
    Private Sub ApplyCheckBoxTheme(checkBox As CheckBox)
        checkBox.ForeColor = ColorConstants.Text

        ' Set the states
        If checkBox.Checked Then
            checkBox.BackColor = ColorConstants.Highlight
        Else
            checkBox.BackColor = ColorConstants.Background
        End If

        ' Runs after the Text assignment, so a disabled box ends up with the Disabled foreground.
        If Not checkBox.Enabled Then
            checkBox.ForeColor = ColorConstants.Disabled
        End If
    End Sub

    Private Sub ApplyRadioButtonTheme(radioButton As RadioButton)
        radioButton.ForeColor = ColorConstants.Text

        ' Set the states
        If radioButton.Checked Then
            radioButton.BackColor = ColorConstants.Highlight
        Else
            radioButton.BackColor = ColorConstants.Background
        End If

        If Not radioButton.Enabled Then
            radioButton.ForeColor = ColorConstants.Disabled
        End If
    End Sub

    ''' <summary>
    ''' Works on any control. A disabled one gets the Disabled gray as background instead of white,
    ''' while its foreground stays the same.
    ''' </summary>
    Private Sub ApplyInputTheme(control As Control)
        ' Default state
        control.BackColor = Color.White
        control.ForeColor = ColorConstants.Text

        ' Disabled state
        If Not control.Enabled Then
            control.BackColor = ColorConstants.Disabled
        End If
    End Sub

    Private Sub ApplyDataGridViewTheme(dataGridView As DataGridView)
        dataGridView.BackgroundColor = ColorConstants.Background
        dataGridView.DefaultCellStyle.BackColor = Color.White
        dataGridView.DefaultCellStyle.ForeColor = ColorConstants.Text
        dataGridView.ColumnHeadersDefaultCellStyle.BackColor = ColorConstants.Header
        dataGridView.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        dataGridView.BorderStyle = BorderStyle.None
    End Sub

    ''' <summary>
    ''' Only pages present at call time are painted; pages added later keep their own background.
    ''' </summary>
    Private Sub ApplyTabControlTheme(tabControl As TabControl)
        ' Set default appearance for TabControl
        tabControl.BackColor = ColorConstants.Background

        ' Apply appearance to each TabPage
        For Each tabPage As TabPage In tabControl.TabPages
            tabPage.BackColor = ColorConstants.Background
        Next tabPage
    End Sub

    ''' <summary>
    ''' Only direct child buttons are themed; buttons inside nested containers are not reached.
    ''' </summary>
    Private Sub ApplyHeaderPanelTheme(panel As Panel)
        panel.BackColor = ColorConstants.PrimaryButton

        For Each ctrl As Control In panel.Controls
            If TypeOf ctrl Is Button Then
                ApplyButtonTheme(TryCast(ctrl, Button))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Looks only at direct children and changes only combo boxes and picture boxes; other controls
    ''' keep their colors.
    ''' </summary>
    Private Sub ApplyTopPanelTheme(panel As Panel)
        panel.BackColor = ColorConstants.Background

        For Each ctrl As Control In panel.Controls
            If TypeOf ctrl Is ComboBox Then
                Dim combo = TryCast(ctrl, ComboBox)

                combo.BackColor = Color.White
                combo.ForeColor = ColorConstants.Text
            ElseIf TypeOf ctrl Is PictureBox Then
                Dim picBox = TryCast(ctrl, PictureBox)

                picBox.BackColor = ColorConstants.Background
            End If
        Next
    End Sub

    Private Sub ApplyPictureBoxTheme(pictureBox As PictureBox)
        pictureBox.BackColor = ColorConstants.Background
    End Sub

    ''' <summary>
    ''' Sets the background image, so its placement follows BackgroundImageLayout rather than
    ''' SizeMode.
    ''' </summary>
    Private Sub ApplyLogo(pictureBox As PictureBox)
        pictureBox.BackgroundImage = AppsResourceManager.GetLogo()
    End Sub

    Private Sub ApplyAccentLabelTheme(label As Label)
        label.ForeColor = ColorConstants.Accent
    End Sub

    ''' <summary>
    ''' Case-insensitive substring test on the caption. For example, "OK", "Export CSV" and "More
    ''' info" are primary and "Cancel" is secondary, but "Book" is also primary because it contains
    ''' "ok".
    ''' </summary>
    Private Function IsPrimaryStyle(button As Button) As Boolean
        Return button.Text.ToLower().Contains("export") OrElse button.Text.ToLower().Contains("ok") OrElse button.Text.ToLower().Contains("import") OrElse button.Text.ToLower().Contains("info") OrElse button.Text.ToLower().Contains("support")
    End Function

    ' Button hover, press, and disable effects
    Private Sub Button_MouseEnter(sender As Object, e As EventArgs)
        ' The style is recomputed from the current text on each event, so a renamed button
        ' switches color family on its next mouse event. The sender must be a Button, which
        ' ApplyButtonTheme ensures by attaching these handlers only to buttons.
        Dim btn = CType(sender, Button)
        btn.BackColor = If(IsPrimaryStyle(btn), ColorConstants.PrimaryButtonHover, ColorConstants.SecondaryButtonHover)
    End Sub

    ''' <summary>
    ''' Leaving and releasing the mouse both restore the base colour of the button's style.
    ''' </summary>
    Private Sub Button_MouseLeave(sender As Object, e As EventArgs)
        Dim btn = CType(sender, Button)
        btn.BackColor = If(IsPrimaryStyle(btn), ColorConstants.PrimaryButton, ColorConstants.SecondaryButton)
    End Sub

    Private Sub Button_MouseDown(sender As Object, e As MouseEventArgs)
        Dim btn = CType(sender, Button)
        btn.BackColor = If(IsPrimaryStyle(btn), ColorConstants.PrimaryButtonSelected, ColorConstants.SecondaryButtonSelected)
    End Sub

    ''' <summary>
    ''' Restores the base color even while the pointer is still over the button, so the hover shade
    ''' comes back only after the pointer leaves and re-enters.
    ''' </summary>
    Private Sub Button_MouseUp(sender As Object, e As MouseEventArgs)
        Dim btn = CType(sender, Button)
        btn.BackColor = If(IsPrimaryStyle(btn), ColorConstants.PrimaryButton, ColorConstants.SecondaryButton)
    End Sub
End Module
