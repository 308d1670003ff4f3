<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.clChooseModel = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.lblStandardHohe = New System.Windows.Forms.Label()
        Me.tbStandardHöhe = New System.Windows.Forms.TextBox()
        Me.lblNewModellName = New System.Windows.Forms.Label()
        Me.tbModelname = New System.Windows.Forms.TextBox()
        Me.gbDefinition = New System.Windows.Forms.GroupBox()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.gb3dmodell = New System.Windows.Forms.GroupBox()
        Me.btnChooseFile = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.lblprogress = New System.Windows.Forms.Label()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnSupport = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.StoreyIDColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreyNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreyZColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreyModelShortColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreyModelColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZOffsetColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreysBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDefinition.SuspendLayout()
        Me.gb3dmodell.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.StoreysBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StoreyIDColumn, Me.StoreyNameColumn, Me.StoreyZColumn, Me.clChooseModel, Me.StoreyModelShortColumn, Me.StoreyModelColumn, Me.ZOffsetColumn})
        Me.DataGridView1.DataSource = Me.StoreysBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(45, 46)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 25
        Me.DataGridView1.Size = New System.Drawing.Size(614, 217)
        Me.DataGridView1.TabIndex = 0
        '
        'clChooseModel
        '
        Me.clChooseModel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.clChooseModel.DefaultCellStyle = DataGridViewCellStyle1
        Me.clChooseModel.FillWeight = 41.11675!
        Me.clChooseModel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.clChooseModel.HeaderText = ""
        Me.clChooseModel.Name = "clChooseModel"
        Me.clChooseModel.ReadOnly = True
        Me.clChooseModel.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.clChooseModel.Text = "..."
        Me.clChooseModel.ToolTipText = "Modell auswählen"
        Me.clChooseModel.UseColumnTextForButtonValue = True
        Me.clChooseModel.Width = 25
        '
        'lblStandardHohe
        '
        Me.lblStandardHohe.Location = New System.Drawing.Point(5, 17)
        Me.lblStandardHohe.Name = "lblStandardHohe"
        Me.lblStandardHohe.Size = New System.Drawing.Size(153, 21)
        Me.lblStandardHohe.TabIndex = 1
        Me.lblStandardHohe.Text = "Standard Geschosshöhe"
        Me.lblStandardHohe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbStandardHöhe
        '
        Me.tbStandardHöhe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbStandardHöhe.Location = New System.Drawing.Point(164, 17)
        Me.tbStandardHöhe.Name = "tbStandardHöhe"
        Me.tbStandardHöhe.Size = New System.Drawing.Size(56, 22)
        Me.tbStandardHöhe.TabIndex = 2
        Me.tbStandardHöhe.Text = "3"
        '
        'lblNewModellName
        '
        Me.lblNewModellName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNewModellName.AutoSize = True
        Me.lblNewModellName.Location = New System.Drawing.Point(5, 17)
        Me.lblNewModellName.Name = "lblNewModellName"
        Me.lblNewModellName.Size = New System.Drawing.Size(197, 14)
        Me.lblNewModellName.TabIndex = 5
        Me.lblNewModellName.Text = "Modell für das generierte 3D Modell"
        '
        'tbModelname
        '
        Me.tbModelname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbModelname.BackColor = System.Drawing.Color.White
        Me.tbModelname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbModelname.Location = New System.Drawing.Point(45, 34)
        Me.tbModelname.Name = "tbModelname"
        Me.tbModelname.ReadOnly = True
        Me.tbModelname.Size = New System.Drawing.Size(469, 22)
        Me.tbModelname.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.tbModelname, "Wählen Sie das Verzeichnis über die Schaltfläche")
        '
        'gbDefinition
        '
        Me.gbDefinition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDefinition.Controls.Add(Me.btnRemove)
        Me.gbDefinition.Controls.Add(Me.btnAdd)
        Me.gbDefinition.Controls.Add(Me.tbStandardHöhe)
        Me.gbDefinition.Controls.Add(Me.lblStandardHohe)
        Me.gbDefinition.Controls.Add(Me.DataGridView1)
        Me.gbDefinition.Location = New System.Drawing.Point(11, 127)
        Me.gbDefinition.Name = "gbDefinition"
        Me.gbDefinition.Size = New System.Drawing.Size(673, 280)
        Me.gbDefinition.TabIndex = 12
        Me.gbDefinition.TabStop = False
        Me.gbDefinition.Text = "Definition vom Gebäude"
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.Color.Red
        Me.btnRemove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRemove.FlatAppearance.BorderSize = 0
        Me.btnRemove.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.btnRemove.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnRemove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnRemove.ForeColor = System.Drawing.Color.White
        Me.btnRemove.Location = New System.Drawing.Point(8, 74)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(30, 25)
        Me.btnRemove.TabIndex = 10
        Me.btnRemove.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnRemove, "Geschoss löschen")
        Me.btnRemove.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Red
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.btnAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnAdd.ForeColor = System.Drawing.Color.White
        Me.btnAdd.Location = New System.Drawing.Point(8, 46)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(30, 22)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Geschoss addieren")
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'gb3dmodell
        '
        Me.gb3dmodell.Controls.Add(Me.lblNewModellName)
        Me.gb3dmodell.Controls.Add(Me.tbModelname)
        Me.gb3dmodell.Controls.Add(Me.btnChooseFile)
        Me.gb3dmodell.Controls.Add(Me.btnOK)
        Me.gb3dmodell.Location = New System.Drawing.Point(11, 413)
        Me.gb3dmodell.Name = "gb3dmodell"
        Me.gb3dmodell.Size = New System.Drawing.Size(672, 73)
        Me.gb3dmodell.TabIndex = 13
        Me.gb3dmodell.TabStop = False
        Me.gb3dmodell.Text = "3D-Modell"
        '
        'btnChooseFile
        '
        Me.btnChooseFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChooseFile.BackColor = System.Drawing.Color.Red
        Me.btnChooseFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnChooseFile.FlatAppearance.BorderSize = 0
        Me.btnChooseFile.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.btnChooseFile.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnChooseFile.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnChooseFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChooseFile.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnChooseFile.ForeColor = System.Drawing.Color.White
        Me.btnChooseFile.Image = Global._2d3d.My.Resources.Resources.setttings1
        Me.btnChooseFile.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnChooseFile.Location = New System.Drawing.Point(8, 34)
        Me.btnChooseFile.Name = "btnChooseFile"
        Me.btnChooseFile.Size = New System.Drawing.Size(30, 22)
        Me.btnChooseFile.TabIndex = 7
        Me.btnChooseFile.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnChooseFile, "Wählen Sie eine Datei für das 3D Modell")
        Me.btnChooseFile.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.Red
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.FlatAppearance.BorderSize = 0
        Me.btnOK.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.btnOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Location = New System.Drawing.Point(520, 26)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(146, 38)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "Modell generieren"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 250
        Me.ToolTip1.OwnerDraw = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ShowAlways = True
        '
        'btnSettings
        '
        Me.btnSettings.AutoSize = True
        Me.btnSettings.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSettings.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSettings.FlatAppearance.BorderSize = 0
        Me.btnSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSettings.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnSettings.ForeColor = System.Drawing.Color.White
        Me.btnSettings.Location = New System.Drawing.Point(0, 0)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Padding = New System.Windows.Forms.Padding(12, 0, 12, 0)
        Me.btnSettings.Size = New System.Drawing.Size(192, 44)
        Me.btnSettings.TabIndex = 11
        Me.btnSettings.Text = "Import Einstellungen"
        Me.btnSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'lblprogress
        '
        Me.lblprogress.AutoSize = True
        Me.lblprogress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblprogress.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblprogress.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblprogress.Location = New System.Drawing.Point(15, 498)
        Me.lblprogress.Name = "lblprogress"
        Me.lblprogress.Size = New System.Drawing.Size(40, 13)
        Me.lblprogress.TabIndex = 16
        Me.lblprogress.Text = "           "
        '
        'cbSprache
        '
        Me.cbSprache.BackColor = System.Drawing.Color.White
        Me.cbSprache.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbSprache.Font = New System.Drawing.Font("Roboto", 10.0!)
        Me.cbSprache.ForeColor = System.Drawing.Color.Red
        Me.cbSprache.FormattingEnabled = True
        Me.cbSprache.Items.AddRange(New Object() {"DE", "FR", "EN", "CZ", "SK", "PL"})
        Me.cbSprache.Location = New System.Drawing.Point(621, 11)
        Me.cbSprache.Name = "cbSprache"
        Me.cbSprache.Size = New System.Drawing.Size(63, 23)
        Me.cbSprache.TabIndex = 17
        '
        'pbLogo
        '
        Me.pbLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbLogo.Location = New System.Drawing.Point(12, 11)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(60, 56)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogo.TabIndex = 60
        Me.pbLogo.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnSupport)
        Me.Panel1.Controls.Add(Me.btnInfo)
        Me.Panel1.Controls.Add(Me.btnSettings)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 79)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(696, 44)
        Me.Panel1.TabIndex = 64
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
        Me.btnSupport.Location = New System.Drawing.Point(192, 0)
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.Padding = New System.Windows.Forms.Padding(12, 0, 12, 0)
        Me.btnSupport.Size = New System.Drawing.Size(72, 44)
        Me.btnSupport.TabIndex = 0
        Me.btnSupport.Text = "Support"
        Me.btnSupport.UseVisualStyleBackColor = True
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
        Me.btnInfo.Location = New System.Drawing.Point(192, 0)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Padding = New System.Windows.Forms.Padding(12, 0, 12, 0)
        Me.btnInfo.Size = New System.Drawing.Size(72, 44)
        Me.btnInfo.TabIndex = 0
        Me.btnInfo.Text = "Info"
        Me.btnInfo.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pbLogo)
        Me.Panel2.Controls.Add(Me.cbSprache)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(696, 79)
        Me.Panel2.TabIndex = 65
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 492)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(696, 22)
        Me.StatusStrip1.TabIndex = 66
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(300, 16)
        '
        'StoreyIDColumn
        '
        Me.StoreyIDColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.StoreyIDColumn.DataPropertyName = "StoreyID"
        Me.StoreyIDColumn.FillWeight = 90.97082!
        Me.StoreyIDColumn.HeaderText = "Geschoss Index"
        Me.StoreyIDColumn.Name = "StoreyIDColumn"
        Me.StoreyIDColumn.Width = 115
        '
        'StoreyNameColumn
        '
        Me.StoreyNameColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.StoreyNameColumn.DataPropertyName = "StoreyName"
        Me.StoreyNameColumn.FillWeight = 235.0079!
        Me.StoreyNameColumn.HeaderText = "Name"
        Me.StoreyNameColumn.Name = "StoreyNameColumn"
        Me.StoreyNameColumn.Width = 180
        '
        'StoreyZColumn
        '
        Me.StoreyZColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.StoreyZColumn.DataPropertyName = "StoreyZ"
        Me.StoreyZColumn.FillWeight = 18.95225!
        Me.StoreyZColumn.HeaderText = "Z [m]"
        Me.StoreyZColumn.Name = "StoreyZColumn"
        Me.StoreyZColumn.Width = 45
        '
        'StoreyModelShortColumn
        '
        Me.StoreyModelShortColumn.DataPropertyName = "StoreyModelShort"
        Me.StoreyModelShortColumn.FillWeight = 18.95225!
        Me.StoreyModelShortColumn.HeaderText = "Modelldatei"
        Me.StoreyModelShortColumn.Name = "StoreyModelShortColumn"
        '
        'StoreyModelColumn
        '
        Me.StoreyModelColumn.DataPropertyName = "StoreyModel"
        Me.StoreyModelColumn.HeaderText = "StoreyModel"
        Me.StoreyModelColumn.Name = "StoreyModelColumn"
        Me.StoreyModelColumn.Visible = False
        '
        'ZOffsetColumn
        '
        Me.ZOffsetColumn.DataPropertyName = "ZOffset"
        Me.ZOffsetColumn.HeaderText = "ZOffset"
        Me.ZOffsetColumn.Name = "ZOffsetColumn"
        Me.ZOffsetColumn.Visible = False
        '
        'StoreysBindingSource
        '
        Me.StoreysBindingSource.DataSource = GetType(Storeys)
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(696, 514)
        Me.Controls.Add(Me.lblprogress)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.gb3dmodell)
        Me.Controls.Add(Me.gbDefinition)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMain"
        Me.Text = "2D3"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDefinition.ResumeLayout(False)
        Me.gbDefinition.PerformLayout()
        Me.gb3dmodell.ResumeLayout(False)
        Me.gb3dmodell.PerformLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.StoreysBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents lblStandardHohe As Label
    Friend WithEvents tbStandardHöhe As TextBox
    Friend WithEvents btnOK As Button
    Friend WithEvents btnAdd As Button
    Friend WithEvents lblNewModellName As Label
    Friend WithEvents tbModelname As TextBox
    Friend WithEvents btnChooseFile As Button
    Friend WithEvents btnRemove As Button
    Friend WithEvents btnSettings As Button
    Friend WithEvents StoreysBindingSource As BindingSource
    Friend WithEvents gbDefinition As GroupBox
    Friend WithEvents gb3dmodell As GroupBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents lblprogress As Label
    Friend WithEvents cbSprache As ComboBox
    Friend WithEvents StoreyIDColumn As DataGridViewTextBoxColumn
    Friend WithEvents StoreyNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents StoreyZColumn As DataGridViewTextBoxColumn
    Friend WithEvents clChooseModel As DataGridViewButtonColumn
    Friend WithEvents StoreyModelShortColumn As DataGridViewTextBoxColumn
    Friend WithEvents StoreyModelColumn As DataGridViewTextBoxColumn
    Friend WithEvents ZOffsetColumn As DataGridViewTextBoxColumn
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnSupport As Button
    Friend WithEvents btnInfo As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ProgressBar1 As ToolStripProgressBar
End Class
