<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdaterMainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpdaterMainForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgvAppsToUpdate = New System.Windows.Forms.DataGridView()
        Me.ModulNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InstallierteVersionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AktuelleVersionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModulInfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.VersionInfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.dgvAppsToUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModulInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VersionInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(417, 43)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvAppsToUpdate
        '
        Me.dgvAppsToUpdate.AllowUserToAddRows = False
        Me.dgvAppsToUpdate.AllowUserToDeleteRows = False
        Me.dgvAppsToUpdate.AllowUserToResizeColumns = False
        Me.dgvAppsToUpdate.AllowUserToResizeRows = False
        Me.dgvAppsToUpdate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAppsToUpdate.AutoGenerateColumns = False
        Me.dgvAppsToUpdate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAppsToUpdate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ModulNameDataGridViewTextBoxColumn, Me.InstallierteVersionDataGridViewTextBoxColumn, Me.AktuelleVersionDataGridViewTextBoxColumn})
        Me.dgvAppsToUpdate.DataSource = Me.ModulInfoBindingSource
        Me.dgvAppsToUpdate.Location = New System.Drawing.Point(0, 43)
        Me.dgvAppsToUpdate.Name = "dgvAppsToUpdate"
        Me.dgvAppsToUpdate.RowHeadersVisible = False
        Me.dgvAppsToUpdate.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvAppsToUpdate.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvAppsToUpdate.Size = New System.Drawing.Size(417, 172)
        Me.dgvAppsToUpdate.TabIndex = 1
        '
        'ModulNameDataGridViewTextBoxColumn
        '
        Me.ModulNameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ModulNameDataGridViewTextBoxColumn.DataPropertyName = "ModulName"
        Me.ModulNameDataGridViewTextBoxColumn.HeaderText = "ModulName"
        Me.ModulNameDataGridViewTextBoxColumn.Name = "ModulNameDataGridViewTextBoxColumn"
        '
        'InstallierteVersionDataGridViewTextBoxColumn
        '
        Me.InstallierteVersionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.InstallierteVersionDataGridViewTextBoxColumn.DataPropertyName = "InstallierteVersion"
        Me.InstallierteVersionDataGridViewTextBoxColumn.HeaderText = "InstallierteVersion"
        Me.InstallierteVersionDataGridViewTextBoxColumn.Name = "InstallierteVersionDataGridViewTextBoxColumn"
        '
        'AktuelleVersionDataGridViewTextBoxColumn
        '
        Me.AktuelleVersionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.AktuelleVersionDataGridViewTextBoxColumn.DataPropertyName = "AktuelleVersion"
        Me.AktuelleVersionDataGridViewTextBoxColumn.HeaderText = "AktuelleVersion"
        Me.AktuelleVersionDataGridViewTextBoxColumn.Name = "AktuelleVersionDataGridViewTextBoxColumn"
        '
        'ModulInfoBindingSource
        '
        Me.ModulInfoBindingSource.DataSource = GetType(ModulInfo)
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.BackColor = System.Drawing.Color.Red
        Me.btnUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUpdate.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnUpdate.FlatAppearance.BorderSize = 0
        Me.btnUpdate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnUpdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdate.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnUpdate.ForeColor = System.Drawing.Color.White
        Me.btnUpdate.Location = New System.Drawing.Point(222, 221)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(188, 33)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.Text = "Update herunterladen"
        Me.btnUpdate.UseVisualStyleBackColor = False
        Me.btnUpdate.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "InstallierteVersion"
        Me.DataGridViewTextBoxColumn1.HeaderText = "InstallierteVersion"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "AktuelleVersion"
        Me.DataGridViewTextBoxColumn2.HeaderText = "AktuelleVersion"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(0, 223)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(200, 33)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Beim starten vom Apps auf Updates prüfen"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'VersionInfoBindingSource
        '
        Me.VersionInfoBindingSource.DataSource = GetType(VersionInfo)
        '
        'UpdaterMainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(417, 263)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.dgvAppsToUpdate)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UpdaterMainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "."
        CType(Me.dgvAppsToUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModulInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VersionInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents dgvAppsToUpdate As DataGridView
    Friend WithEvents btnUpdate As Button
    Friend WithEvents VersionInfoBindingSource As BindingSource
    Friend WithEvents ModulInfoBindingSource As BindingSource
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents ModulNameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents InstallierteVersionDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents AktuelleVersionDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
End Class
