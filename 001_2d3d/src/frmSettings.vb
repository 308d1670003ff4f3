''' <summary>
''' Edits the import options kept in My.Settings. The load handler copies each stored value into the
''' controls, and BtnOK_Click validates the tolerance and wall thickness, writes the controls back
''' and saves. Most options are stored as AxisVM.ELongBoolean and mapped to and from yes/no radio
''' buttons or check boxes, while three radio buttons map to EaxsImportCustomParts values. The
''' library buttons hide the form while an AxisVM selection dialog runs and store the chosen name
''' directly in My.Settings. Tooltip texts use a backslash as a line break, and the Popup and Draw
''' handlers size and paint them from the same measurements.
''' </summary>
Public Class frmSettings
    Private Sub FrmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captions are set first, so every control shows its localized text before any value is
        ' filled in.
        LoadMaskTexts()
        ' alle settings laden
        tbCT.Text = FormatNumber(My.Settings.CheckTolerance, 3)

        ' Any stored value other than the two tested here selects rbCP_2. BtnOK_Click saves rbCP_2
        ' as aicpNoCustomParts, so an unrecognized value becomes aicpNoCustomParts after the next
        ' OK.
        If My.Settings.CustomParts = AxisVM.EaxsImportCustomParts.aicpToActiveCustomParts Then
            rbCP_0.Checked = True
        ElseIf My.Settings.CustomParts = AxisVM.EaxsImportCustomParts.aicpPreserveNames Then
            rbCP_1.Checked = True
        Else
            rbCP_2.Checked = True
        End If

        ' Only lbTrue selects yes, and any other stored value selects no. Every ELongBoolean block
        ' below, radio buttons and check boxes alike, follows the same rule.
        If My.Settings.IgnoreDesignCode = AxisVM.ELongBoolean.lbTrue Then
            rbIDC_yes.Checked = True
        Else
            rbIDC_no.Checked = True
        End If

        If My.Settings.MergeLayers = AxisVM.ELongBoolean.lbTrue Then
            rbML_yes.Checked = True
        Else
            rbML_no.Checked = True
        End If

        If My.Settings.MergeLoadCases = AxisVM.ELongBoolean.lbTrue Then
            rbMLC_yes.Checked = True
        Else
            rbMLC_no.Checked = True
        End If

        If My.Settings.UserInteraction = AxisVM.ELongBoolean.lbTrue Then
            rbUI_yes.Checked = True
        Else
            rbUI_no.Checked = True
        End If

        If My.Settings.StdWGO = AxisVM.ELongBoolean.lbTrue Then
            cbWGO.Checked = True
        Else
            cbWGO.Checked = False
        End If

        If My.Settings.StdWGU = AxisVM.ELongBoolean.lbTrue Then
            cbWGU.Checked = True
        Else
            cbWGU.Checked = False
        End If

        If My.Settings.StdColGOy = AxisVM.ELongBoolean.lbTrue Then
            cbCGOy.Checked = True
        Else
            cbCGOy.Checked = False
        End If

        If My.Settings.StdColGUy = AxisVM.ELongBoolean.lbTrue Then
            cbCGUy.Checked = True
        Else
            cbCGUy.Checked = False
        End If

        If My.Settings.StdColGOz = AxisVM.ELongBoolean.lbTrue Then
            cbCGOz.Checked = True
        Else
            cbCGOz.Checked = False
        End If

        If My.Settings.StdColGUz = AxisVM.ELongBoolean.lbTrue Then
            cbCGUz.Checked = True
        Else
            cbCGUz.Checked = False
        End If

        ' Assigning Checked raises the CheckedChanged handlers below when the value differs from
        ' the designer state, which enables or disables the dependent wall and column controls.
        cbStdCol.Checked = My.Settings.UseStdCol
        cbStdWall.Checked = My.Settings.UseStdWall

        tbColumnCrossSectionName.Text = My.Settings.ColCrossSectionName
        tbWallMaterialName.Text = My.Settings.WallMaterialName
        tbColumnMaterialName.Text = My.Settings.ColMaterialName
        ' NumericUpDown throws if the stored thickness lies outside the control's Minimum and
        ' Maximum.
        nudWallThickness.Value = My.Settings.WallThickness
        ' DesignCode holds a list position, not a code value, so it depends on the order of the
        ' items in cbCode. -1 leaves nothing selected, and an index past the last item throws.
        cbCode.SelectedIndex = My.Settings.DesignCode
    End Sub

    Sub LoadMaskTexts()
        ' Each key is a base name plus ResourceEnding. If no resource exists for that key,
        ' GetString returns Nothing and the caption becomes empty.
        Me.Text = My.Resources.ResourceManager.GetString("str_einstellungen" + ResourceEnding)
        gbCheckTolerance.Text = My.Resources.ResourceManager.GetString("str_kontrollintervall" + ResourceEnding)
        gbDesignCode.Text = My.Resources.ResourceManager.GetString("str_norm_ignorieren" + ResourceEnding)
        gbLastfaelle.Text = My.Resources.ResourceManager.GetString("str_lastfalle_zusammenfugen" + ResourceEnding)
        gbFolien.Text = My.Resources.ResourceManager.GetString("str_folien_zusammenfugen" + ResourceEnding)
        gbBenutzer.Text = My.Resources.ResourceManager.GetString("str_benutzer_definierte_details" + ResourceEnding)
        rbCP_2.Text = My.Resources.ResourceManager.GetString("str_nicht_importieren" + ResourceEnding)
        rbCP_1.Text = My.Resources.ResourceManager.GetString("str_mit_den_originalen_namen_importieren" + ResourceEnding)
        rbCP_0.Text = My.Resources.ResourceManager.GetString("str_in_das_aktive_Detail" + ResourceEnding)
        gbBenutzerinteraktion.Text = My.Resources.ResourceManager.GetString("str_benutzerinteraktion_bei" + ResourceEnding)
        gbCode.Text = My.Resources.ResourceManager.GetString("str_norm_fur_modell" + ResourceEnding)
        ' The same yes and no keys serve all four yes/no groups.
        rbIDC_yes.Text = My.Resources.ResourceManager.GetString("str_ja" + ResourceEnding)
        rbML_yes.Text = My.Resources.ResourceManager.GetString("str_ja" + ResourceEnding)
        rbMLC_yes.Text = My.Resources.ResourceManager.GetString("str_ja" + ResourceEnding)
        rbIDC_no.Text = My.Resources.ResourceManager.GetString("str_nein" + ResourceEnding)
        rbML_no.Text = My.Resources.ResourceManager.GetString("str_nein" + ResourceEnding)
        rbMLC_no.Text = My.Resources.ResourceManager.GetString("str_nein" + ResourceEnding)
        rbUI_yes.Text = My.Resources.ResourceManager.GetString("str_ja" + ResourceEnding)
        rbUI_no.Text = My.Resources.ResourceManager.GetString("str_nein" + ResourceEnding)
        btnOK.Text = My.Resources.ResourceManager.GetString("str_bestatigen" + ResourceEnding)
        ' Tooltip texts may contain backslashes, which ToolTip1_Popup and ToolTip1_Draw treat as
        ' line breaks.
        ToolTip1.SetToolTip(gbCheckTolerance, My.Resources.ResourceManager.GetString("str_die_nach_dem_import_entstandenen" + ResourceEnding))
        ToolTip1.SetToolTip(rbIDC_yes, My.Resources.ResourceManager.GetString("str_modelle_mit_anderer_norm_als_die_vom1" + ResourceEnding))
        ToolTip1.SetToolTip(rbIDC_no, My.Resources.ResourceManager.GetString("str_modell_andere_norm" + ResourceEnding))
        ToolTip1.SetToolTip(gbFolien, My.Resources.ResourceManager.GetString("str_folien_mit_demselben_namen_werden_im" + ResourceEnding))
        ToolTip1.SetToolTip(gbBenutzerinteraktion, My.Resources.ResourceManager.GetString("str_benutzer_entscheiden_kann_wie_das" + ResourceEnding))
    End Sub

    ''' <summary>
    ''' Nothing is written unless all three checks pass. On failure a message is shown and the form
    ''' stays open with the entered values.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        '' check input errors
        If tbCT.Text = "" Then
            ' An empty box gets its own branch but the same message as non-numeric text.
            MsgBox((My.Resources.ResourceManager.GetString("str_bitte_eine_zahl_fur_die" + ResourceEnding)))
        ElseIf IsNumeric(tbCT.Text) = False Then
            MsgBox((My.Resources.ResourceManager.GetString("str_bitte_eine_zahl_fur_die" + ResourceEnding)))
        ElseIf nudWallThickness.Value = 0 Then
            ' Only exactly zero is rejected here; the allowed range otherwise comes from the
            ' control's own limits.
            MsgBox(My.Resources.ResourceManager.GetString("str_value_larger_than_zero" + ResourceEnding))
        Else
            ' set and save settings in My.Settings
            My.Settings.CheckTolerance = tbCT.Text
            ' Mirrors the mapping in FrmSettings_Load, with rbCP_0 as the fallback when neither of
            ' the other two buttons is checked.
            If rbCP_2.Checked = True Then
                My.Settings.CustomParts = AxisVM.EaxsImportCustomParts.aicpNoCustomParts
            ElseIf rbCP_1.Checked = True Then
                My.Settings.CustomParts = AxisVM.EaxsImportCustomParts.aicpPreserveNames
            Else
                My.Settings.CustomParts = AxisVM.EaxsImportCustomParts.aicpToActiveCustomParts
            End If

            If rbIDC_yes.Checked = True Then
                My.Settings.IgnoreDesignCode = AxisVM.ELongBoolean.lbTrue
            Else
                My.Settings.IgnoreDesignCode = AxisVM.ELongBoolean.lbFalse
            End If

            If rbML_yes.Checked = True Then
                My.Settings.MergeLayers = AxisVM.ELongBoolean.lbTrue
            Else
                My.Settings.MergeLayers = AxisVM.ELongBoolean.lbFalse
            End If

            If rbMLC_yes.Checked = True Then
                My.Settings.MergeLoadCases = AxisVM.ELongBoolean.lbTrue
            Else
                My.Settings.MergeLoadCases = AxisVM.ELongBoolean.lbFalse
            End If

            If rbUI_yes.Checked = True Then
                My.Settings.UserInteraction = AxisVM.ELongBoolean.lbTrue
            Else
                My.Settings.UserInteraction = AxisVM.ELongBoolean.lbFalse
            End If

            ' Stores the list position, which the load handler reads back as SelectedIndex.
            My.Settings.DesignCode = cbCode.SelectedIndex
            My.Settings.WallThickness = nudWallThickness.Value
            ' The cross-section and material names are not written here, because the library
            ' buttons already assigned them to My.Settings.
            My.Settings.UseStdCol = cbStdCol.Checked
            My.Settings.UseStdWall = cbStdWall.Checked

            If cbWGO.Checked = True Then
                My.Settings.StdWGO = AxisVM.ELongBoolean.lbTrue
            Else
                My.Settings.StdWGO = AxisVM.ELongBoolean.lbFalse
            End If

            If cbWGU.Checked = True Then
                My.Settings.StdWGU = AxisVM.ELongBoolean.lbTrue
            Else
                My.Settings.StdWGU = AxisVM.ELongBoolean.lbFalse
            End If

            If cbCGOz.Checked = True Then
                My.Settings.StdColGOz = AxisVM.ELongBoolean.lbTrue
            Else
                My.Settings.StdColGOz = AxisVM.ELongBoolean.lbFalse
            End If

            If cbCGUz.Checked = True Then
                My.Settings.StdColGUz = AxisVM.ELongBoolean.lbTrue
            Else
                My.Settings.StdColGUz = AxisVM.ELongBoolean.lbFalse
            End If

            If cbCGOy.Checked = True Then
                My.Settings.StdColGOy = AxisVM.ELongBoolean.lbTrue
            Else
                My.Settings.StdColGOy = AxisVM.ELongBoolean.lbFalse
            End If

            If cbCGUy.Checked = True Then
                My.Settings.StdColGUy = AxisVM.ELongBoolean.lbTrue
            Else
                My.Settings.StdColGUy = AxisVM.ELongBoolean.lbFalse
            End If

            ' Save persists every assigned setting, including those set earlier by the library
            ' buttons. The form closes only after saving.
            My.Settings.Save()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Paints the tooltip line by line, splitting the text at backslashes. The layout must match
    ''' ToolTip1_Popup, which sets the window size from the same measurements.
    ''' </summary>
    Private Sub ToolTip1_Draw(sender As Object, e As DrawToolTipEventArgs) Handles ToolTip1.Draw

        e.DrawBackground()
        e.DrawBorder()

        Dim TextFont As New Font("Segoe UI", 8)
        Dim TextBrush As New SolidBrush(SystemColors.ControlText)
        Dim ctrl As Control = e.AssociatedControl
        Dim sTip As String = ToolTip1.GetToolTip(ctrl)

        Dim TipArray As String() = sTip.Split("\"c)
        Dim TextSize As New Size(0, 0)
        ' Holds one entry per line. UBound gives the last index, so a text with one backslash
        ' yields two lines and two heights.
        Dim LineHeight(UBound(TipArray)) As Double

        Dim g As Graphics = e.Graphics
        Dim x As Double, y As Double

        For i As Integer = 0 To UBound(TipArray)
            Dim ts As SizeF = TextRenderer.MeasureText(TipArray(i), TextFont)
            If ts.Width > TextSize.Width Then TextSize.Width = CInt(ts.Width)
            ' Each line gets 2 pixels of spacing on top of its measured height.
            LineHeight(i) = ts.Height + 2
        Next i

        TextSize.Width = TextSize.Width + 3
        TextSize.Height = CInt(LineHeight.Sum + 3)

        x = 3
        ' Text is anchored to the bottom of the window. For example, two lines measuring 13 high
        ' give heights of 15 each, so Popup makes the window 30 + 6 = 36 high. TextSize.Height is
        ' then 30 + 3 = 33, and drawing starts at y = 3.
        y = e.Bounds.Height - TextSize.Height

        For i As Integer = 0 To UBound(TipArray)
            e.Graphics.DrawString(TipArray(i), TextFont, TextBrush, CSng(x), CSng(y))
            ' Advancing by the stored height keeps the line spacing identical to the one used for
            ' sizing.
            y += LineHeight(i)
        Next i
        TextBrush.Dispose()
    End Sub

    ''' <summary>
    ''' Runs before the tooltip is shown and fixes its size. The width is the widest line plus 3,
    ''' and the height is the sum of the line heights plus 6, which leaves the margins ToolTip1_Draw
    ''' relies on.
    ''' </summary>
    Private Sub ToolTip1_Popup(sender As Object, e As PopupEventArgs) Handles ToolTip1.Popup
        Dim ctrl As Control = e.AssociatedControl
        Dim sTip As String = ToolTip1.GetToolTip(ctrl)

        Dim TipArray As String() = sTip.Split("\"c)
        Dim lTipMax As Integer = 0
        Dim iTipHeight As Integer = 0
        Dim TextFont As New Font("Segoe UI", 8)

        Dim LineHeight(UBound(TipArray)) As Double

        For i As Integer = 0 To UBound(TipArray)
            Dim ts As SizeF = TextRenderer.MeasureText(TipArray(i), TextFont)
            If ts.Width > lTipMax Then lTipMax = CInt(ts.Width)
            LineHeight(i) = ts.Height + 2
        Next i

        lTipMax = 3 + lTipMax
        iTipHeight = CInt(LineHeight.Sum + 6)

        e.ToolTipSize = New Size(lTipMax, iTipHeight)
    End Sub

    ''' <summary>
    ''' Hides this form while the AxisVM cross-section dialog is open, and first brings the AxisVM
    ''' window forward so the dialog can be reached.
    ''' </summary>
    Private Sub BtnCrossSectionLibrary_Click(sender As Object, e As EventArgs) Handles btnCrossSectionLibrary.Click
        Dim oCrossSection As AxisVM.AxisVMCrossSection
        Dim iIndex As Integer
        Dim aResult As Array = Nothing

        Call AxApp.BringToFront()
        Me.Hide()
        iIndex = AxCrossSections.AddFromDialog_vb(0, 0, aResult)

        ' An index below 1 counts as no selection. The text box is cleared, but the stored name
        ' and shape in My.Settings stay as they were.
        If iIndex < 1 Then
            Activate()
            tbColumnCrossSectionName.Text = ""
        Else
            oCrossSection = AxCrossSections.Item(iIndex)
            tbColumnCrossSectionName.Text = oCrossSection.Name
            ' Name and shape are assigned immediately rather than on OK, and they become
            ' persistent only when BtnOK_Click calls Save.
            My.Settings.ColCrossSectionName = oCrossSection.Name
            My.Settings.ColCrossSectionShape = oCrossSection.CrossSectionShape
        End If

        ' Restores the hidden form on both paths and moves it back in front of the AxisVM window.
        Activate()
        Show()
        Me.Focus()
        Me.BringToFront()

    End Sub

    ''' <summary>
    ''' Follows the same flow as the cross-section button but uses the material dialog. It stores
    ''' the chosen name and its national design code for walls.
    ''' </summary>
    Private Sub BtnWallMaterialSelect_Click(sender As Object, e As EventArgs) Handles btnWallMaterialSelect.Click
        Dim oMaterial As AxisVM.AxisVMMaterial
        Dim iIndex As Integer
        Dim aResult1 As Array = Nothing, aResult2 As Array = Nothing

        Call AxApp.BringToFront()
        Me.Hide()
        iIndex = AxMaterials.AddFromDialog_vb(aResult1, aResult2)

        If iIndex < 1 Then
            Activate()
            tbWallMaterialName.Text = ""
        Else
            oMaterial = AxMaterials.Item(iIndex)
            tbWallMaterialName.Text = oMaterial.Name
            My.Settings.WallMaterialName = oMaterial.Name
            My.Settings.WallMaterialDesignCode = oMaterial.NationalDesignCode
        End If

        Activate()
        Show()
        Me.Focus()
        Me.BringToFront()

    End Sub

    ''' <summary>
    ''' Works like the wall material button, except that the result goes to the column text box and
    ''' the column settings.
    ''' </summary>
    Private Sub BtnColumnMaterialSelect_Click(sender As Object, e As EventArgs) Handles btnColumnMaterialSelect.Click
        Dim oMaterial As AxisVM.AxisVMMaterial
        Dim iIndex As Integer
        Dim aResult1 As Array = Nothing, aResult2 As Array = Nothing

        Call AxApp.BringToFront()
        Me.Hide()
        iIndex = AxMaterials.AddFromDialog_vb(aResult1, aResult2)

        If iIndex < 1 Then
            Activate()
            tbColumnMaterialName.Text = ""
        Else
            oMaterial = AxMaterials.Item(iIndex)
            tbColumnMaterialName.Text = oMaterial.Name
            My.Settings.ColMaterialName = oMaterial.Name
            My.Settings.ColMaterialDesignCode = oMaterial.NationalDesignCode
        End If

        Activate()
        Show()
        Me.Focus()
        Me.BringToFront()

    End Sub

    ''' <summary>
    ''' Wall thickness, wall material and the two wall check boxes can be edited only while
    ''' cbStdWall is checked. BtnOK_Click still saves their values when they are disabled.
    ''' </summary>
    Private Sub CbStdWall_CheckedChanged(sender As Object, e As EventArgs) Handles cbStdWall.CheckedChanged
        nudWallThickness.Enabled = cbStdWall.Checked
        lblWandThickness.Enabled = cbStdWall.Checked
        lblWandMaterial.Enabled = cbStdWall.Checked
        tbWallMaterialName.Enabled = cbStdWall.Checked
        btnWallMaterialSelect.Enabled = cbStdWall.Checked

        cbWGO.Enabled = cbStdWall.Checked
        cbWGU.Enabled = cbStdWall.Checked
    End Sub

    ''' <summary>
    ''' The column cross-section, column material and the four column check boxes follow cbStdCol in
    ''' the same way.
    ''' </summary>
    Private Sub CbStdCol_CheckedChanged(sender As Object, e As EventArgs) Handles cbStdCol.CheckedChanged
        lblColumnCrossSection.Enabled = cbStdCol.Checked
        tbColumnCrossSectionName.Enabled = cbStdCol.Checked
        btnCrossSectionLibrary.Enabled = cbStdCol.Checked

        lblColumnMaterial.Enabled = cbStdCol.Checked
        tbColumnMaterialName.Enabled = cbStdCol.Checked
        btnColumnMaterialSelect.Enabled = cbStdCol.Checked

        cbCGOy.Enabled = cbStdCol.Checked
        cbCGOz.Enabled = cbStdCol.Checked
        cbCGUy.Enabled = cbStdCol.Checked
        cbCGUz.Enabled = cbStdCol.Checked

    End Sub

    Private Sub NudWallThickness_ValueChanged(sender As Object, e As EventArgs) Handles nudWallThickness.ValueChanged

    End Sub

    Private Sub CbWGO_CheckedChanged(sender As Object, e As EventArgs) Handles cbWGO.CheckedChanged

    End Sub

    Private Sub CbCGOy_CheckedChanged(sender As Object, e As EventArgs) Handles cbCGOy.CheckedChanged

    End Sub
End Class
