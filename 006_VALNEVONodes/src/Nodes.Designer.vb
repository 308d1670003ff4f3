<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Nodes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Nodes))
        Me.tcNodes = New System.Windows.Forms.TabControl()
        Me.tpSurface = New System.Windows.Forms.TabPage()
        Me.tbxTol = New System.Windows.Forms.TextBox()
        Me.lblTolerance = New System.Windows.Forms.Label()
        Me.cbxSelection = New System.Windows.Forms.CheckBox()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.dgvDomains = New System.Windows.Forms.DataGridView()
        Me.tpNodes = New System.Windows.Forms.TabPage()
        Me.lblStartSelection = New System.Windows.Forms.Label()
        Me.btnSelectNodes = New System.Windows.Forms.Button()
        Me.prbLoading = New System.Windows.Forms.ProgressBar()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.txtInfo = New System.Windows.Forms.TextBox()
        Me.btnSupport = New System.Windows.Forms.Button()
        Me.tcNodes.SuspendLayout()
        Me.tpSurface.SuspendLayout()
        CType(Me.dgvDomains, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpNodes.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcNodes
        '
        Me.tcNodes.Controls.Add(Me.tpSurface)
        Me.tcNodes.Controls.Add(Me.tpNodes)
        Me.tcNodes.Font = New System.Drawing.Font("Roboto", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tcNodes.ItemSize = New System.Drawing.Size(150, 44)
        Me.tcNodes.Location = New System.Drawing.Point(13, 139)
        Me.tcNodes.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tcNodes.Name = "tcNodes"
        Me.tcNodes.SelectedIndex = 0
        Me.tcNodes.Size = New System.Drawing.Size(382, 333)
        Me.tcNodes.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tcNodes.TabIndex = 0
        '
        'tpSurface
        '
        Me.tpSurface.Controls.Add(Me.tbxTol)
        Me.tpSurface.Controls.Add(Me.lblTolerance)
        Me.tpSurface.Controls.Add(Me.cbxSelection)
        Me.tpSurface.Controls.Add(Me.btnSelect)
        Me.tpSurface.Controls.Add(Me.btnGo)
        Me.tpSurface.Controls.Add(Me.dgvDomains)
        Me.tpSurface.Location = New System.Drawing.Point(4, 48)
        Me.tpSurface.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tpSurface.Name = "tpSurface"
        Me.tpSurface.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tpSurface.Size = New System.Drawing.Size(374, 281)
        Me.tpSurface.TabIndex = 0
        Me.tpSurface.Text = "Bereiche"
        Me.tpSurface.UseVisualStyleBackColor = True
        '
        'tbxTol
        '
        Me.tbxTol.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxTol.Location = New System.Drawing.Point(313, 202)
        Me.tbxTol.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxTol.Name = "tbxTol"
        Me.tbxTol.Size = New System.Drawing.Size(55, 22)
        Me.tbxTol.TabIndex = 5
        Me.tbxTol.Text = "0.001"
        '
        'lblTolerance
        '
        Me.lblTolerance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTolerance.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblTolerance.Location = New System.Drawing.Point(154, 205)
        Me.lblTolerance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTolerance.Name = "lblTolerance"
        Me.lblTolerance.Size = New System.Drawing.Size(151, 14)
        Me.lblTolerance.TabIndex = 4
        Me.lblTolerance.Text = "Tolerance"
        Me.lblTolerance.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbxSelection
        '
        Me.cbxSelection.AutoSize = True
        Me.cbxSelection.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbxSelection.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbxSelection.Location = New System.Drawing.Point(8, 204)
        Me.cbxSelection.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbxSelection.Name = "cbxSelection"
        Me.cbxSelection.Size = New System.Drawing.Size(96, 18)
        Me.cbxSelection.TabIndex = 3
        Me.cbxSelection.Text = "von Auswahl"
        Me.cbxSelection.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbxSelection.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.BackColor = System.Drawing.Color.Red
        Me.btnSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelect.FlatAppearance.BorderSize = 0
        Me.btnSelect.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnSelect.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelect.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSelect.ForeColor = System.Drawing.Color.White
        Me.btnSelect.Location = New System.Drawing.Point(8, 228)
        Me.btnSelect.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(114, 43)
        Me.btnSelect.TabIndex = 2
        Me.btnSelect.Text = "Auswählen"
        Me.btnSelect.UseVisualStyleBackColor = False
        '
        'btnGo
        '
        Me.btnGo.BackColor = System.Drawing.Color.Red
        Me.btnGo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGo.FlatAppearance.BorderSize = 0
        Me.btnGo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnGo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnGo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGo.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnGo.ForeColor = System.Drawing.Color.White
        Me.btnGo.Location = New System.Drawing.Point(249, 228)
        Me.btnGo.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(117, 43)
        Me.btnGo.TabIndex = 1
        Me.btnGo.Text = "Prüfen"
        Me.btnGo.UseVisualStyleBackColor = False
        '
        'dgvDomains
        '
        Me.dgvDomains.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDomains.Location = New System.Drawing.Point(4, 6)
        Me.dgvDomains.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.dgvDomains.Name = "dgvDomains"
        Me.dgvDomains.Size = New System.Drawing.Size(365, 192)
        Me.dgvDomains.TabIndex = 0
        '
        'tpNodes
        '
        Me.tpNodes.Controls.Add(Me.lblStartSelection)
        Me.tpNodes.Controls.Add(Me.btnSelectNodes)
        Me.tpNodes.Location = New System.Drawing.Point(4, 48)
        Me.tpNodes.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tpNodes.Name = "tpNodes"
        Me.tpNodes.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tpNodes.Size = New System.Drawing.Size(374, 281)
        Me.tpNodes.TabIndex = 1
        Me.tpNodes.Text = "Knoten"
        Me.tpNodes.UseVisualStyleBackColor = True
        '
        'lblStartSelection
        '
        Me.lblStartSelection.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblStartSelection.Location = New System.Drawing.Point(7, 10)
        Me.lblStartSelection.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStartSelection.Name = "lblStartSelection"
        Me.lblStartSelection.Size = New System.Drawing.Size(334, 75)
        Me.lblStartSelection.TabIndex = 1
        Me.lblStartSelection.Text = "Label1"
        '
        'btnSelectNodes
        '
        Me.btnSelectNodes.BackColor = System.Drawing.Color.Red
        Me.btnSelectNodes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelectNodes.FlatAppearance.BorderSize = 0
        Me.btnSelectNodes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnSelectNodes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnSelectNodes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectNodes.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSelectNodes.ForeColor = System.Drawing.Color.White
        Me.btnSelectNodes.Location = New System.Drawing.Point(7, 88)
        Me.btnSelectNodes.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnSelectNodes.Name = "btnSelectNodes"
        Me.btnSelectNodes.Size = New System.Drawing.Size(170, 47)
        Me.btnSelectNodes.TabIndex = 0
        Me.btnSelectNodes.Text = "Select Nodes"
        Me.btnSelectNodes.UseVisualStyleBackColor = False
        '
        'prbLoading
        '
        Me.prbLoading.Location = New System.Drawing.Point(13, 474)
        Me.prbLoading.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.prbLoading.Name = "prbLoading"
        Me.prbLoading.Size = New System.Drawing.Size(266, 25)
        Me.prbLoading.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.btnSupport)
        Me.Panel3.Controls.Add(Me.btnInfo)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 79)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(400, 44)
        Me.Panel3.TabIndex = 80
        '
        'btnInfo
        '
        Me.btnInfo.AutoSize = True
        Me.btnInfo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnInfo.FlatAppearance.BorderSize = 0
        Me.btnInfo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInfo.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnInfo.ForeColor = System.Drawing.Color.White
        Me.btnInfo.Location = New System.Drawing.Point(0, 0)
        Me.btnInfo.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Padding = New System.Windows.Forms.Padding(16, 0, 16, 0)
        Me.btnInfo.Size = New System.Drawing.Size(80, 44)
        Me.btnInfo.TabIndex = 0
        Me.btnInfo.Text = "Info"
        Me.btnInfo.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.pbLogo)
        Me.Panel4.Controls.Add(Me.cbSprache)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(400, 79)
        Me.Panel4.TabIndex = 81
        '
        'pbLogo
        '
        Me.pbLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbLogo.Location = New System.Drawing.Point(16, 11)
        Me.pbLogo.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(60, 56)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogo.TabIndex = 60
        Me.pbLogo.TabStop = False
        '
        'cbSprache
        '
        Me.cbSprache.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbSprache.BackColor = System.Drawing.Color.White
        Me.cbSprache.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbSprache.ForeColor = System.Drawing.Color.Red
        Me.cbSprache.FormattingEnabled = True
        Me.cbSprache.Items.AddRange(New Object() {"DE", "FR", "IT", "HU", "EN"})
        Me.cbSprache.Location = New System.Drawing.Point(323, 11)
        Me.cbSprache.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.cbSprache.Name = "cbSprache"
        Me.cbSprache.Size = New System.Drawing.Size(63, 22)
        Me.cbSprache.TabIndex = 15
        '
        'txtInfo
        '
        Me.txtInfo.Location = New System.Drawing.Point(452, 164)
        Me.txtInfo.Multiline = True
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.Size = New System.Drawing.Size(304, 282)
        Me.txtInfo.TabIndex = 82
        '
        'btnSupport
        '
        Me.btnSupport.AutoSize = True
        Me.btnSupport.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSupport.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSupport.FlatAppearance.BorderSize = 0
        Me.btnSupport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnSupport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnSupport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSupport.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnSupport.ForeColor = System.Drawing.Color.White
        Me.btnSupport.Location = New System.Drawing.Point(80, 0)
        Me.btnSupport.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.Padding = New System.Windows.Forms.Padding(16, 0, 16, 0)
        Me.btnSupport.Size = New System.Drawing.Size(108, 44)
        Me.btnSupport.TabIndex = 3
        Me.btnSupport.Text = "Support"
        Me.btnSupport.UseVisualStyleBackColor = True
        '
        'Nodes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(400, 507)
        Me.Controls.Add(Me.txtInfo)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.prbLoading)
        Me.Controls.Add(Me.tcNodes)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Nodes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Knoten"
        Me.tcNodes.ResumeLayout(False)
        Me.tpSurface.ResumeLayout(False)
        Me.tpSurface.PerformLayout()
        CType(Me.dgvDomains, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpNodes.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tcNodes As TabControl
    Friend WithEvents tpSurface As TabPage
    Friend WithEvents tpNodes As TabPage
    Friend WithEvents cbxSelection As CheckBox
    Friend WithEvents btnSelect As Button
    Friend WithEvents btnGo As Button
    Friend WithEvents dgvDomains As DataGridView
    Friend WithEvents tbxTol As TextBox
    Friend WithEvents lblTolerance As Label
    Friend WithEvents prbLoading As ProgressBar
    Friend WithEvents lblStartSelection As Label
    Friend WithEvents btnSelectNodes As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnInfo As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents cbSprache As ComboBox
    Friend WithEvents txtInfo As TextBox
    Friend WithEvents btnSupport As Button
End Class
