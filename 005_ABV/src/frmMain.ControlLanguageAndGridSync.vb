' Translates the form's controls by looking up resource strings built from each control's,
' column's or combo box's name plus a language suffix, walking the control tree recursively. It
' also keeps the two reinforcement grids consistent: when a visible summary column changes, its
' value is copied into that row's per-face cells. The shared dgvIsChanging flag stops those copies
' from re-entering either grid's handler. afterSelection readies the form after a selection: it
' hides AxisVMVariables.AxApp, checks domains, reads results, enables controls and then shows the
' application again.
Imports System.Runtime.InteropServices
Imports ABV.Classes

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub ChangeControlLanguage(ctrl As Control, lang As String)
        ' Exits before the recursion below, so the inner child controls of a NumericUpDown are
        ' never visited or renamed.
        If ctrl.GetType = GetType(NumericUpDown) Then Exit Sub
        ' Unit labels, text boxes and combo boxes keep their text; every other control takes
        ' "<Name>_Text_<lang>" from the resources.
        If Not ctrl.Name.Contains("lblUnit") And Not TypeOf ctrl Is ComboBox And Not TypeOf ctrl Is TextBox Then ctrl.Text = My.Resources.Resources.ResourceManager.GetString(ctrl.Name & "_Text_" & lang)
        ' Every visited control gets a tooltip lookup, including text boxes and combo boxes. When
        ' no "_ToolTip_" key exists, GetString returns Nothing and the control is left without a
        ' tooltip.
        ToolTip1.SetToolTip(ctrl, My.Resources.Resources.ResourceManager.GetString(ctrl.Name & "_ToolTip_" & lang))

        ' Column keys are "<column name>_HeaderText_<lang>" and "<column
        ' name>_ToolTipText_<lang>". The Try per column swallows any exception so the remaining
        ' columns are still processed.
        If ctrl.GetType = GetType(DataGridView) Then
            Dim dgv As DataGridView = CType(ctrl, DataGridView)
            For Each column As DataGridViewColumn In dgv.Columns
                Try
                    column.HeaderText = My.Resources.Resources.ResourceManager.GetString(column.Name & "_HeaderText_" & lang)
                    column.ToolTipText = My.Resources.Resources.ResourceManager.GetString(column.Name & "_ToolTipText_" & lang)
                Catch
                End Try
            Next
        End If

        If ctrl.GetType = GetType(ComboBox) Then
            Dim combobox = CType(ctrl, ComboBox)
            ' The number of items and the selected index survive a language switch.
            If combobox.Name <> "cbSprache" And ctrl.Name <> "cbComponent" Then
                ' The count and selection are read before Clear because Clear resets both.
                Dim items As Integer = combobox.Items.Count
                Dim index As Integer = combobox.SelectedIndex
                combobox.Items.Clear()
                Dim s As String

                ' Item keys number from the second item on. For a combo box named cbX with three
                ' items and lang "EN", the keys are cbX_Items_EN, cbX_Items1_EN and cbX_Items2_EN.
                For i = 0 To items - 1
                    If i = 0 Then
                        s = "_"
                    Else
                        s = CStr(i) & "_"
                    End If
                    combobox.Items.Add(My.Resources.Resources.ResourceManager.GetString(combobox.Name & "_Items" & s & lang))
                Next
                ' The list is rebuilt with the same count, so the old index stays in range. An
                ' index of -1, meaning nothing selected, is restored as -1.
                combobox.SelectedIndex = index
            End If
        End If

        ' The recursive call handles each child's text, tooltip, columns and items itself. The
        ' grid block below then applies the same column lookups to a child grid a second time.
        For Each cb As Control In ctrl.Controls
            ChangeControlLanguage(cb, lang)

            If cb.GetType = GetType(DataGridView) Then
                Dim dgv As DataGridView = CType(cb, DataGridView)
                For Each column As DataGridViewColumn In dgv.Columns
                    Try
                        column.HeaderText = My.Resources.Resources.ResourceManager.GetString(column.Name & "_HeaderText_" & lang)
                        column.ToolTipText = My.Resources.Resources.ResourceManager.GetString(column.Name & "_ToolTipText_" & lang)
                    Catch
                    End Try

                Next
            End If
            ' This tests ctrl, not the child cb, so it runs only when ctrl is a ComboBox that has
            ' child controls. In that case the parent's items are rebuilt once per child.
            If ctrl.GetType = GetType(ComboBox) Then
                Dim combobox = CType(ctrl, ComboBox)
                If combobox.Name <> "cbSprache" And ctrl.Name <> "cbComponent" Then
                    Dim items As Integer = combobox.Items.Count
                    Dim index As Integer = combobox.SelectedIndex
                    combobox.Items.Clear()
                    Dim s As String

                    For i = 0 To items - 1
                        If i = 0 Then
                            s = "_"
                        Else
                            s = CStr(i) & "_"
                        End If
                        combobox.Items.Add(My.Resources.Resources.ResourceManager.GetString(combobox.Name & "_Items" & s & lang))
                    Next
                    combobox.SelectedIndex = index
                End If
            End If
        Next
    End Sub

    Private Sub btnExpand_Click(sender As Object, e As EventArgs) Handles btnExpand.Click
        PanelExpand.Visible = Not PanelExpand.Visible
        ' When the panel has just been shown on a visible form, the form widens to 807. For
        ' example, a hidden panel toggled on gives True = True, so the width becomes 807.
        ' Otherwise it narrows to 552.
        If PanelExpand.Visible = Me.Visible Then
            Me.Width = 807
        Else
            Me.Width = 552
        End If
    End Sub

    ''' <summary>
    ''' Copies the visible summary columns of row rid into the four face cells XTop, XBottom, YTop
    ''' and YBottom. The order is All, then X, Y, Top and Bottom, so a later visible column
    ''' overwrites an earlier one. For example, with X and Top both visible, XTop ends up with Top's
    ''' value. All additionally fills the X, Y, Top and Bottom cells themselves.
    ''' </summary>
    Public Sub UpdateGridReinf(rid As Integer)
        If GridReinfParams.Columns("ColumnOptionAll").Visible Then
            GridReinfParams.Rows(rid).Cells("ColumnOptionXTop").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionAll").Value
            GridReinfParams.Rows(rid).Cells("ColumnOptionXBottom").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionAll").Value
            GridReinfParams.Rows(rid).Cells("ColumnOptionYTop").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionAll").Value
            GridReinfParams.Rows(rid).Cells("ColumnOptionYBottom").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionAll").Value
            GridReinfParams.Rows(rid).Cells("ColumnOptionX").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionAll").Value
            GridReinfParams.Rows(rid).Cells("ColumnOptionY").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionAll").Value
            GridReinfParams.Rows(rid).Cells("ColumnOptionTop").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionAll").Value
            GridReinfParams.Rows(rid).Cells("ColumnOptionBottom").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionAll").Value
        End If
        If GridReinfParams.Columns("ColumnOptionX").Visible Then
            GridReinfParams.Rows(rid).Cells("ColumnOptionXTop").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionX").Value
            GridReinfParams.Rows(rid).Cells("ColumnOptionXBottom").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionX").Value
        End If
        If GridReinfParams.Columns("ColumnOptionY").Visible Then
            GridReinfParams.Rows(rid).Cells("ColumnOptionYTop").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionY").Value
            GridReinfParams.Rows(rid).Cells("ColumnOptionYBottom").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionY").Value
        End If
        If GridReinfParams.Columns("ColumnOptionTop").Visible Then
            GridReinfParams.Rows(rid).Cells("ColumnOptionXTop").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionTop").Value
            GridReinfParams.Rows(rid).Cells("ColumnOptionYTop").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionTop").Value
        End If
        If GridReinfParams.Columns("ColumnOptionBottom").Visible Then
            GridReinfParams.Rows(rid).Cells("ColumnOptionXBottom").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionBottom").Value
            GridReinfParams.Rows(rid).Cells("ColumnOptionYBottom").Value = GridReinfParams.Rows(rid).Cells("ColumnOptionBottom").Value
        End If
    End Sub

    Private Sub GridReinfParams_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridReinfParams.CellValueChanged
        ' Handle creation and row index -1 are checked so that changes made while the grid is
        ' being built, and header-row events, are not propagated. Mono raises the event also for a
        ' value set to the one the cell holds: dgvIsChanging keeps the copies from calling back.
        If GridReinfParams.IsHandleCreated And e.RowIndex <> -1 And Not dgvIsChanging Then
            ' dgvIsChanging is shared with the dgvReinfConstr handler, so while either grid is
            ' propagating, value changes in both grids are ignored.
            dgvIsChanging = True
            UpdateGridReinf(e.RowIndex)
            dgvIsChanging = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same visibility-ordered scheme as UpdateGridReinf, with later visible columns
    ''' winning. Unlike that method, the All column only writes the four face cells and leaves the
    ''' X, Y, Top and Bottom cells unchanged.
    ''' </summary>
    Public Sub UpdateReinfConstr(rid As Integer)
        If dgvReinfConstr.Columns("clReinfConstrAll").Visible Then
            dgvReinfConstr.Rows(rid).Cells("clReinfConstrXtop").Value = dgvReinfConstr.Rows(rid).Cells("clReinfConstrAll").Value
            dgvReinfConstr.Rows(rid).Cells("clReinfConstrYtop").Value = dgvReinfConstr.Rows(rid).Cells("clReinfConstrAll").Value
            dgvReinfConstr.Rows(rid).Cells("clReinfConstrXbottom").Value = dgvReinfConstr.Rows(rid).Cells("clReinfConstrAll").Value
            dgvReinfConstr.Rows(rid).Cells("clReinfConstrYbottom").Value = dgvReinfConstr.Rows(rid).Cells("clReinfConstrAll").Value
        End If
        If dgvReinfConstr.Columns("clReinfConstrX").Visible Then
            dgvReinfConstr.Rows(rid).Cells("clReinfConstrXtop").Value = dgvReinfConstr.Rows(rid).Cells("clReinfConstrX").Value
            dgvReinfConstr.Rows(rid).Cells("clReinfConstrXbottom").Value = dgvReinfConstr.Rows(rid).Cells("clReinfConstrX").Value
        End If
        If dgvReinfConstr.Columns("clReinfConstrY").Visible Then
            dgvReinfConstr.Rows(rid).Cells("clReinfConstrYtop").Value = dgvReinfConstr.Rows(rid).Cells("clReinfConstrY").Value
            dgvReinfConstr.Rows(rid).Cells("clReinfConstrYbottom").Value = dgvReinfConstr.Rows(rid).Cells("clReinfConstrY").Value
        End If
        If dgvReinfConstr.Columns("clReinfConstrTop").Visible Then
            dgvReinfConstr.Rows(rid).Cells("clReinfConstrXtop").Value = dgvReinfConstr.Rows(rid).Cells("clReinfConstrTop").Value
            dgvReinfConstr.Rows(rid).Cells("clReinfConstrYtop").Value = dgvReinfConstr.Rows(rid).Cells("clReinfConstrTop").Value
        End If
        If dgvReinfConstr.Columns("clReinfConstrBottom").Visible Then
            dgvReinfConstr.Rows(rid).Cells("clReinfConstrXbottom").Value = dgvReinfConstr.Rows(rid).Cells("clReinfConstrBottom").Value
            dgvReinfConstr.Rows(rid).Cells("clReinfConstrYbottom").Value = dgvReinfConstr.Rows(rid).Cells("clReinfConstrBottom").Value
        End If
    End Sub

    Private Sub dgvReinfConstr_HandleCreated(sender As Object, e As EventArgs) Handles dgvReinfConstr.HandleCreated
        ' Runs once the grid has a handle. Before that, the CellValueChanged handler below does
        ' not propagate any values.
        ChangeReinfDefinition()
    End Sub

    Private Sub dgvReinfConstr_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvReinfConstr.CellValueChanged
        If dgvReinfConstr.IsHandleCreated And e.RowIndex <> -1 And Not dgvIsChanging Then
            dgvIsChanging = True
            UpdateReinfConstr(e.RowIndex)
            dgvIsChanging = False
        End If
    End Sub

    Private Sub rbCoverValue_CheckedChanged(sender As Object, e As EventArgs) Handles rbCoverValue.CheckedChanged
        ' The cover value input and its unit label appear only while rbCoverValue is checked.
        NudCover.Visible = rbCoverValue.Checked
        lblUnitCover.Visible = rbCoverValue.Checked
    End Sub

    Public Sub afterSelection()
        SharedVariables.BolAbbrechen = False
        ' The application is hidden and this form kept on top while domains are checked and
        ' results are read.
        AxisVMVariables.AxApp.Visible = AxisVM.ELongBoolean.lbFalse
        WindowState = FormWindowState.Normal
        TopMost = True

        CheckDomainsTogether(SelDomains)
        ReadResults()

        BtnSet.Enabled = True
        ' Enables every top-level control of the form. gbColumns is then switched off again and
        ' re-enabled only if CheckforColumns marks at least one domain to design as HasColumns.
        ' With no domains to design, it stays disabled.
        For Each c As Control In Me.Controls
            c.Enabled = True
        Next
        SelectedSlabs = True
        gbColumns.Enabled = False
        For i = 0 To AxisVMVariables.DomainstoDesign.Count - 1
            CheckforColumns(i)
            If AxisVMVariables.DomainstoDesign(i).HasColumns = True Then
                gbColumns.Enabled = True
            End If
        Next

        ' Critical mode is offered only when load groups exist. When it is disabled, its checked
        ' state is left as it was.
        If AxisVMVariables.AxLoadGroups.Count <= 0 Then
            rbCritical.Enabled = False
        Else
            rbCritical.Enabled = True
        End If
        If rbCritical.Enabled Then
            rbCritical.Checked = True
        End If

        LoadComponent()

        GridReinfParams.Enabled = True
        GridReinfParams.PerformLayout()

        ' Setting TopMost to True and then False raises the form above the reshown application
        ' once, without keeping it pinned on top.
        AxisVMVariables.AxApp.Visible = AxisVM.ELongBoolean.lbTrue
        WindowState = FormWindowState.Normal
        BringToFront()
        TopMost = True
        TopMost = False
        SharedVariables.UserResult = EUserResult.eurOK
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' This closes with eurSelect rather than the eurOK that afterSelection sets, so a reader
        ' of SharedVariables.UserResult can tell the two exits apart.
        SharedVariables.UserResult = EUserResult.eurSelect
        Close()
    End Sub
End Class
