<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class WelravikAppsManagerForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.btnVerknüpfungen = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnHelpFunctions = New System.Windows.Forms.Button()
        Me.btnAppsOverview = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dgvApps = New System.Windows.Forms.DataGridView()
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnDownloadSetup = New System.Windows.Forms.Button()
        Me.btnLicenseRequest = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.colAppName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAppFullName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colInstallierteVersion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAktuelleVersion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDongles = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clUninstall = New System.Windows.Forms.DataGridViewButtonColumn()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvApps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbLogo
        '
        Me.pbLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbLogo.Location = New System.Drawing.Point(12, 12)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(60, 56)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogo.TabIndex = 60
        Me.pbLogo.TabStop = False
        '
        'btnVerknüpfungen
        '
        Me.btnVerknüpfungen.AutoSize = True
        Me.btnVerknüpfungen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnVerknüpfungen.BackColor = System.Drawing.Color.Red
        Me.btnVerknüpfungen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVerknüpfungen.FlatAppearance.BorderSize = 0
        Me.btnVerknüpfungen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnVerknüpfungen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnVerknüpfungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVerknüpfungen.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnVerknüpfungen.ForeColor = System.Drawing.Color.White
        Me.btnVerknüpfungen.Location = New System.Drawing.Point(8, 6)
        Me.btnVerknüpfungen.Name = "btnVerknüpfungen"
        Me.btnVerknüpfungen.Padding = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.btnVerknüpfungen.Size = New System.Drawing.Size(228, 53)
        Me.btnVerknüpfungen.TabIndex = 61
        Me.btnVerknüpfungen.Text = "Verknüpfungen erstellen"
        Me.btnVerknüpfungen.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnHelpFunctions)
        Me.Panel1.Controls.Add(Me.btnAppsOverview)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 79)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(909, 44)
        Me.Panel1.TabIndex = 62
        '
        'btnHelpFunctions
        '
        Me.btnHelpFunctions.AutoSize = True
        Me.btnHelpFunctions.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnHelpFunctions.FlatAppearance.BorderSize = 0
        Me.btnHelpFunctions.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnHelpFunctions.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnHelpFunctions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelpFunctions.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnHelpFunctions.ForeColor = System.Drawing.Color.White
        Me.btnHelpFunctions.Location = New System.Drawing.Point(153, 0)
        Me.btnHelpFunctions.Name = "btnHelpFunctions"
        Me.btnHelpFunctions.Padding = New System.Windows.Forms.Padding(12, 0, 12, 0)
        Me.btnHelpFunctions.Size = New System.Drawing.Size(167, 44)
        Me.btnHelpFunctions.TabIndex = 1
        Me.btnHelpFunctions.Text = "Hilfsfunktionen"
        Me.btnHelpFunctions.UseVisualStyleBackColor = True
        '
        'btnAppsOverview
        '
        Me.btnAppsOverview.AutoSize = True
        Me.btnAppsOverview.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnAppsOverview.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAppsOverview.FlatAppearance.BorderSize = 0
        Me.btnAppsOverview.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnAppsOverview.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnAppsOverview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAppsOverview.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnAppsOverview.ForeColor = System.Drawing.Color.White
        Me.btnAppsOverview.Location = New System.Drawing.Point(0, 0)
        Me.btnAppsOverview.Name = "btnAppsOverview"
        Me.btnAppsOverview.Padding = New System.Windows.Forms.Padding(12, 0, 12, 0)
        Me.btnAppsOverview.Size = New System.Drawing.Size(153, 44)
        Me.btnAppsOverview.TabIndex = 0
        Me.btnAppsOverview.Text = "Apps Übersicht"
        Me.btnAppsOverview.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pbLogo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(909, 79)
        Me.Panel2.TabIndex = 63
        '
        'dgvApps
        '
        Me.dgvApps.AllowUserToAddRows = False
        Me.dgvApps.AllowUserToDeleteRows = False
        Me.dgvApps.AllowUserToResizeColumns = False
        Me.dgvApps.AllowUserToResizeRows = False
        Me.dgvApps.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvApps.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvApps.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvApps.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvApps.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colAppName, Me.colAppFullName, Me.colInstallierteVersion, Me.colAktuelleVersion, Me.colDongles, Me.clUninstall})
        Me.dgvApps.Location = New System.Drawing.Point(3, 3)
        Me.dgvApps.MultiSelect = False
        Me.dgvApps.Name = "dgvApps"
        Me.dgvApps.RowHeadersVisible = False
        Me.dgvApps.RowHeadersWidth = 62
        Me.dgvApps.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvApps.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvApps.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvApps.Size = New System.Drawing.Size(895, 192)
        Me.dgvApps.TabIndex = 2
        '
        'tcMain
        '
        Me.tcMain.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tcMain.Controls.Add(Me.TabPage1)
        Me.tcMain.Controls.Add(Me.TabPage2)
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMain.Font = New System.Drawing.Font("Roboto", 10.0!)
        Me.tcMain.Location = New System.Drawing.Point(0, 123)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(909, 307)
        Me.tcMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tcMain.TabIndex = 64
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.btnDownloadSetup)
        Me.TabPage1.Controls.Add(Me.btnLicenseRequest)
        Me.TabPage1.Controls.Add(Me.dgvApps)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(901, 276)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        '
        'btnDownloadSetup
        '
        Me.btnDownloadSetup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownloadSetup.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDownloadSetup.BackColor = System.Drawing.Color.Red
        Me.btnDownloadSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDownloadSetup.FlatAppearance.BorderSize = 0
        Me.btnDownloadSetup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnDownloadSetup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnDownloadSetup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDownloadSetup.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnDownloadSetup.ForeColor = System.Drawing.Color.White
        Me.btnDownloadSetup.Location = New System.Drawing.Point(549, 201)
        Me.btnDownloadSetup.Name = "btnDownloadSetup"
        Me.btnDownloadSetup.Padding = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.btnDownloadSetup.Size = New System.Drawing.Size(166, 70)
        Me.btnDownloadSetup.TabIndex = 66
        Me.btnDownloadSetup.Text = "Download Setup"
        Me.btnDownloadSetup.UseVisualStyleBackColor = False
        '
        'btnLicenseRequest
        '
        Me.btnLicenseRequest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLicenseRequest.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLicenseRequest.BackColor = System.Drawing.Color.Red
        Me.btnLicenseRequest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLicenseRequest.FlatAppearance.BorderSize = 0
        Me.btnLicenseRequest.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnLicenseRequest.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnLicenseRequest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLicenseRequest.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnLicenseRequest.ForeColor = System.Drawing.Color.White
        Me.btnLicenseRequest.Location = New System.Drawing.Point(721, 201)
        Me.btnLicenseRequest.Name = "btnLicenseRequest"
        Me.btnLicenseRequest.Padding = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.btnLicenseRequest.Size = New System.Drawing.Size(172, 70)
        Me.btnLicenseRequest.TabIndex = 65
        Me.btnLicenseRequest.Text = "Lizenz anfordern"
        Me.btnLicenseRequest.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnVerknüpfungen)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(901, 276)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'colAppName
        '
        Me.colAppName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colAppName.HeaderText = "App "
        Me.colAppName.MinimumWidth = 8
        Me.colAppName.Name = "colAppName"
        Me.colAppName.Width = 61
        '
        'colAppFullName
        '
        Me.colAppFullName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colAppFullName.HeaderText = "Name"
        Me.colAppFullName.Name = "colAppFullName"
        Me.colAppFullName.Width = 70
        '
        'colInstallierteVersion
        '
        Me.colInstallierteVersion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colInstallierteVersion.HeaderText = "Installierte Version"
        Me.colInstallierteVersion.MinimumWidth = 8
        Me.colInstallierteVersion.Name = "colInstallierteVersion"
        Me.colInstallierteVersion.Width = 135
        '
        'colAktuelleVersion
        '
        Me.colAktuelleVersion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colAktuelleVersion.HeaderText = "Aktuelle Version"
        Me.colAktuelleVersion.MinimumWidth = 8
        Me.colAktuelleVersion.Name = "colAktuelleVersion"
        Me.colAktuelleVersion.Width = 121
        '
        'colDongles
        '
        Me.colDongles.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDongles.HeaderText = "Freischaltung für Dongles"
        Me.colDongles.MinimumWidth = 8
        Me.colDongles.Name = "colDongles"
        '
        'clUninstall
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Roboto", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Red
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Red
        Me.clUninstall.DefaultCellStyle = DataGridViewCellStyle3
        Me.clUninstall.HeaderText = "Deinstallieren"
        Me.clUninstall.Name = "clUninstall"
        Me.clUninstall.Text = "✖"
        '
        'WelravikAppsManagerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(909, 430)
        Me.Controls.Add(Me.tcMain)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "WelravikAppsManagerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Welravik Apps Manager"
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgvApps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents btnVerknüpfungen As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnAppsOverview As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents dgvApps As DataGridView
    Friend WithEvents btnHelpFunctions As Button
    Friend WithEvents tcMain As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents btnLicenseRequest As Button
    Friend WithEvents btnDownloadSetup As Button
    Friend WithEvents colAppName As DataGridViewTextBoxColumn
    Friend WithEvents colAppFullName As DataGridViewTextBoxColumn
    Friend WithEvents colInstallierteVersion As DataGridViewTextBoxColumn
    Friend WithEvents colAktuelleVersion As DataGridViewTextBoxColumn
    Friend WithEvents colDongles As DataGridViewTextBoxColumn
    Friend WithEvents clUninstall As DataGridViewButtonColumn
End Class
