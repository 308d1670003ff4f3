<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLizenzAnfordern
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.dgvApps = New System.Windows.Forms.DataGridView()
        Me.btnSendEmail = New System.Windows.Forms.Button()
        Me.colModulName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCheckInstallierte = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colCheckAktuelle = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.InstallierteVersionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AktuelleVersionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModulInfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.dgvApps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModulInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvApps
        '
        Me.dgvApps.AllowUserToAddRows = False
        Me.dgvApps.AllowUserToDeleteRows = False
        Me.dgvApps.AllowUserToResizeColumns = False
        Me.dgvApps.AllowUserToResizeRows = False
        Me.dgvApps.AutoGenerateColumns = False
        Me.dgvApps.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvApps.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colModulName, Me.colCheckInstallierte, Me.InstallierteVersionDataGridViewTextBoxColumn, Me.colCheckAktuelle, Me.AktuelleVersionDataGridViewTextBoxColumn})
        Me.dgvApps.DataSource = Me.ModulInfoBindingSource
        Me.dgvApps.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvApps.Location = New System.Drawing.Point(0, 0)
        Me.dgvApps.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.dgvApps.Name = "dgvApps"
        Me.dgvApps.RowHeadersVisible = False
        Me.dgvApps.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvApps.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvApps.Size = New System.Drawing.Size(527, 120)
        Me.dgvApps.TabIndex = 3
        '
        'btnSendEmail
        '
        Me.btnSendEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSendEmail.AutoSize = True
        Me.btnSendEmail.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSendEmail.BackColor = System.Drawing.Color.Red
        Me.btnSendEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSendEmail.FlatAppearance.BorderSize = 0
        Me.btnSendEmail.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnSendEmail.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnSendEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSendEmail.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnSendEmail.ForeColor = System.Drawing.Color.White
        Me.btnSendEmail.Location = New System.Drawing.Point(355, 131)
        Me.btnSendEmail.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnSendEmail.Name = "btnSendEmail"
        Me.btnSendEmail.Padding = New System.Windows.Forms.Padding(18, 14, 18, 14)
        Me.btnSendEmail.Size = New System.Drawing.Size(158, 57)
        Me.btnSendEmail.TabIndex = 64
        Me.btnSendEmail.Text = "E-mail senden"
        Me.btnSendEmail.UseVisualStyleBackColor = False
        '
        'colModulName
        '
        Me.colModulName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colModulName.DataPropertyName = "ModulName"
        Me.colModulName.HeaderText = "App"
        Me.colModulName.Name = "colModulName"
        Me.colModulName.ReadOnly = True
        '
        'colCheckInstallierte
        '
        Me.colCheckInstallierte.HeaderText = " "
        Me.colCheckInstallierte.Name = "colCheckInstallierte"
        Me.colCheckInstallierte.Width = 30
        '
        'colCheckAktuelle
        '
        Me.colCheckAktuelle.HeaderText = " "
        Me.colCheckAktuelle.Name = "colCheckAktuelle"
        Me.colCheckAktuelle.Width = 30
        '
        'InstallierteVersionDataGridViewTextBoxColumn
        '
        Me.InstallierteVersionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.InstallierteVersionDataGridViewTextBoxColumn.DataPropertyName = "InstallierteVersion"
        Me.InstallierteVersionDataGridViewTextBoxColumn.HeaderText = "InstallierteVersion"
        Me.InstallierteVersionDataGridViewTextBoxColumn.Name = "InstallierteVersionDataGridViewTextBoxColumn"
        Me.InstallierteVersionDataGridViewTextBoxColumn.Width = 145
        '
        'AktuelleVersionDataGridViewTextBoxColumn
        '
        Me.AktuelleVersionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.AktuelleVersionDataGridViewTextBoxColumn.DataPropertyName = "AktuelleVersion"
        Me.AktuelleVersionDataGridViewTextBoxColumn.HeaderText = "AktuelleVersion"
        Me.AktuelleVersionDataGridViewTextBoxColumn.Name = "AktuelleVersionDataGridViewTextBoxColumn"
        Me.AktuelleVersionDataGridViewTextBoxColumn.Width = 129
        '
        'ModulInfoBindingSource
        '
        Me.ModulInfoBindingSource.DataSource = GetType(Welravik.Apps.Core.ModulInfo)
        '
        'frmLizenzAnfordern
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(527, 200)
        Me.Controls.Add(Me.btnSendEmail)
        Me.Controls.Add(Me.dgvApps)
        Me.Font = New System.Drawing.Font("Roboto", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frmLizenzAnfordern"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lizenz Anfordern"
        CType(Me.dgvApps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModulInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvApps As System.Windows.Forms.DataGridView
    Friend WithEvents ModulNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModulInfoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnSendEmail As Button
    Friend WithEvents colModulName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCheckInstallierte As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents InstallierteVersionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCheckAktuelle As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AktuelleVersionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
