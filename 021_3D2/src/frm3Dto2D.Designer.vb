Partial Class frm3Dto2D
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm3Dto2D))
        Me.tbDirectory = New System.Windows.Forms.TextBox()
        Me.cbOpenFolder = New System.Windows.Forms.CheckBox()
        Me.gbOrdner = New System.Windows.Forms.GroupBox()
        Me.cbAutomaticNames = New System.Windows.Forms.CheckBox()
        Me.btnFolder = New System.Windows.Forms.Button()
        Me.gbSettings = New System.Windows.Forms.GroupBox()
        Me.cbNewLoadCases = New System.Windows.Forms.CheckBox()
        Me.cbExportLoads = New System.Windows.Forms.CheckBox()
        Me.gbLoadDistr = New System.Windows.Forms.GroupBox()
        Me.gbWandsegment = New System.Windows.Forms.GroupBox()
        Me.tbUserDef = New System.Windows.Forms.TextBox()
        Me.rbUserDef = New System.Windows.Forms.RadioButton()
        Me.rbMeshSize = New System.Windows.Forms.RadioButton()
        Me.rbTotalLenght = New System.Windows.Forms.RadioButton()
        Me.pbVerteilung = New System.Windows.Forms.PictureBox()
        Me.gbKonstant = New System.Windows.Forms.GroupBox()
        Me.rbPosNeg = New System.Windows.Forms.RadioButton()
        Me.rbTotal = New System.Windows.Forms.RadioButton()
        Me.rbDurchschnitt = New System.Windows.Forms.RadioButton()
        Me.rbDetailed = New System.Windows.Forms.RadioButton()
        Me.cbGroup = New System.Windows.Forms.CheckBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnSaveData = New System.Windows.Forms.Button()
        Me.btnCompare = New System.Windows.Forms.Button()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.bwReadInfo = New System.ComponentModel.BackgroundWorker()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblProgress = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSupport = New System.Windows.Forms.Button()
        Me.gbOrdner.SuspendLayout()
        Me.gbSettings.SuspendLayout()
        Me.gbLoadDistr.SuspendLayout()
        Me.gbWandsegment.SuspendLayout()
        CType(Me.pbVerteilung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbKonstant.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbDirectory
        '
        Me.tbDirectory.Location = New System.Drawing.Point(6, 20)
        Me.tbDirectory.Name = "tbDirectory"
        Me.tbDirectory.Size = New System.Drawing.Size(320, 22)
        Me.tbDirectory.TabIndex = 2
        Me.tbDirectory.Text = "C:\Users\max.muster\Desktop\TestModels\"
        '
        'cbOpenFolder
        '
        Me.cbOpenFolder.AutoSize = True
        Me.cbOpenFolder.Checked = True
        Me.cbOpenFolder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbOpenFolder.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbOpenFolder.Location = New System.Drawing.Point(6, 48)
        Me.cbOpenFolder.Name = "cbOpenFolder"
        Me.cbOpenFolder.Size = New System.Drawing.Size(221, 18)
        Me.cbOpenFolder.TabIndex = 4
        Me.cbOpenFolder.Text = "Ordner nach dem Exportieren öffnen"
        Me.cbOpenFolder.UseVisualStyleBackColor = True
        '
        'gbOrdner
        '
        Me.gbOrdner.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbOrdner.Controls.Add(Me.cbAutomaticNames)
        Me.gbOrdner.Controls.Add(Me.btnFolder)
        Me.gbOrdner.Controls.Add(Me.tbDirectory)
        Me.gbOrdner.Controls.Add(Me.cbOpenFolder)
        Me.gbOrdner.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbOrdner.Location = New System.Drawing.Point(10, 127)
        Me.gbOrdner.Name = "gbOrdner"
        Me.gbOrdner.Size = New System.Drawing.Size(370, 95)
        Me.gbOrdner.TabIndex = 9
        Me.gbOrdner.TabStop = False
        Me.gbOrdner.Text = "Ordner für exportierte Modelle"
        '
        'cbAutomaticNames
        '
        Me.cbAutomaticNames.AutoSize = True
        Me.cbAutomaticNames.Checked = True
        Me.cbAutomaticNames.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAutomaticNames.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbAutomaticNames.Location = New System.Drawing.Point(6, 70)
        Me.cbAutomaticNames.Name = "cbAutomaticNames"
        Me.cbAutomaticNames.Size = New System.Drawing.Size(263, 18)
        Me.cbAutomaticNames.TabIndex = 6
        Me.cbAutomaticNames.Text = "Automatisch generierten Namen verwenden"
        Me.cbAutomaticNames.UseVisualStyleBackColor = True
        '
        'btnFolder
        '
        Me.btnFolder.BackColor = System.Drawing.Color.Red
        Me.btnFolder.FlatAppearance.BorderSize = 0
        Me.btnFolder.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnFolder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFolder.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnFolder.ForeColor = System.Drawing.Color.White
        Me.btnFolder.Location = New System.Drawing.Point(332, 20)
        Me.btnFolder.Name = "btnFolder"
        Me.btnFolder.Size = New System.Drawing.Size(26, 23)
        Me.btnFolder.TabIndex = 5
        Me.btnFolder.Text = "..."
        Me.btnFolder.UseVisualStyleBackColor = False
        '
        'gbSettings
        '
        Me.gbSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbSettings.Controls.Add(Me.cbNewLoadCases)
        Me.gbSettings.Controls.Add(Me.cbExportLoads)
        Me.gbSettings.Controls.Add(Me.gbLoadDistr)
        Me.gbSettings.Controls.Add(Me.cbGroup)
        Me.gbSettings.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbSettings.Location = New System.Drawing.Point(10, 228)
        Me.gbSettings.Name = "gbSettings"
        Me.gbSettings.Size = New System.Drawing.Size(370, 287)
        Me.gbSettings.TabIndex = 10
        Me.gbSettings.TabStop = False
        Me.gbSettings.Text = "Exporteinstellungen"
        '
        'cbNewLoadCases
        '
        Me.cbNewLoadCases.Checked = True
        Me.cbNewLoadCases.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNewLoadCases.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbNewLoadCases.Location = New System.Drawing.Point(6, 86)
        Me.cbNewLoadCases.Name = "cbNewLoadCases"
        Me.cbNewLoadCases.Size = New System.Drawing.Size(358, 42)
        Me.cbNewLoadCases.TabIndex = 16
        Me.cbNewLoadCases.Text = "Neue Lastfälle für Wand- und Stützenlasten generieren"
        Me.cbNewLoadCases.UseVisualStyleBackColor = True
        '
        'cbExportLoads
        '
        Me.cbExportLoads.Checked = True
        Me.cbExportLoads.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbExportLoads.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbExportLoads.Location = New System.Drawing.Point(6, 45)
        Me.cbExportLoads.Name = "cbExportLoads"
        Me.cbExportLoads.Size = New System.Drawing.Size(358, 42)
        Me.cbExportLoads.TabIndex = 15
        Me.cbExportLoads.Text = "Lasten aus oberen Geschossen als Linie-/Punktlasten automatisch berechnen "
        Me.cbExportLoads.UseVisualStyleBackColor = True
        '
        'gbLoadDistr
        '
        Me.gbLoadDistr.Controls.Add(Me.gbWandsegment)
        Me.gbLoadDistr.Controls.Add(Me.pbVerteilung)
        Me.gbLoadDistr.Controls.Add(Me.gbKonstant)
        Me.gbLoadDistr.Controls.Add(Me.rbDurchschnitt)
        Me.gbLoadDistr.Controls.Add(Me.rbDetailed)
        Me.gbLoadDistr.Location = New System.Drawing.Point(6, 134)
        Me.gbLoadDistr.Name = "gbLoadDistr"
        Me.gbLoadDistr.Size = New System.Drawing.Size(358, 147)
        Me.gbLoadDistr.TabIndex = 14
        Me.gbLoadDistr.TabStop = False
        Me.gbLoadDistr.Text = "Lastverteilung"
        '
        'gbWandsegment
        '
        Me.gbWandsegment.Controls.Add(Me.tbUserDef)
        Me.gbWandsegment.Controls.Add(Me.rbUserDef)
        Me.gbWandsegment.Controls.Add(Me.rbMeshSize)
        Me.gbWandsegment.Controls.Add(Me.rbTotalLenght)
        Me.gbWandsegment.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbWandsegment.Location = New System.Drawing.Point(152, 12)
        Me.gbWandsegment.Name = "gbWandsegment"
        Me.gbWandsegment.Size = New System.Drawing.Size(200, 91)
        Me.gbWandsegment.TabIndex = 3
        Me.gbWandsegment.TabStop = False
        Me.gbWandsegment.Text = "Wandsegment"
        Me.gbWandsegment.Visible = False
        '
        'tbUserDef
        '
        Me.tbUserDef.Enabled = False
        Me.tbUserDef.Location = New System.Drawing.Point(131, 56)
        Me.tbUserDef.Name = "tbUserDef"
        Me.tbUserDef.Size = New System.Drawing.Size(63, 22)
        Me.tbUserDef.TabIndex = 3
        Me.tbUserDef.Visible = False
        '
        'rbUserDef
        '
        Me.rbUserDef.AutoSize = True
        Me.rbUserDef.Enabled = False
        Me.rbUserDef.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbUserDef.Location = New System.Drawing.Point(6, 59)
        Me.rbUserDef.Name = "rbUserDef"
        Me.rbUserDef.Size = New System.Drawing.Size(116, 18)
        Me.rbUserDef.TabIndex = 2
        Me.rbUserDef.Text = "Benutzerdefiniert"
        Me.rbUserDef.UseVisualStyleBackColor = True
        Me.rbUserDef.Visible = False
        '
        'rbMeshSize
        '
        Me.rbMeshSize.AutoSize = True
        Me.rbMeshSize.Enabled = False
        Me.rbMeshSize.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbMeshSize.Location = New System.Drawing.Point(6, 38)
        Me.rbMeshSize.Name = "rbMeshSize"
        Me.rbMeshSize.Size = New System.Drawing.Size(86, 18)
        Me.rbMeshSize.TabIndex = 1
        Me.rbMeshSize.Text = "Netzgrösse"
        Me.rbMeshSize.UseVisualStyleBackColor = True
        Me.rbMeshSize.Visible = False
        '
        'rbTotalLenght
        '
        Me.rbTotalLenght.AutoSize = True
        Me.rbTotalLenght.Checked = True
        Me.rbTotalLenght.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbTotalLenght.Location = New System.Drawing.Point(6, 17)
        Me.rbTotalLenght.Name = "rbTotalLenght"
        Me.rbTotalLenght.Size = New System.Drawing.Size(95, 18)
        Me.rbTotalLenght.TabIndex = 0
        Me.rbTotalLenght.TabStop = True
        Me.rbTotalLenght.Text = "Ganze Länge"
        Me.rbTotalLenght.UseVisualStyleBackColor = True
        '
        'pbVerteilung
        '
        Me.pbVerteilung.BackColor = System.Drawing.Color.White
        Me.pbVerteilung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbVerteilung.Image = My.Resources.Resources.TELTEREL_exakt
        Me.pbVerteilung.Location = New System.Drawing.Point(7, 92)
        Me.pbVerteilung.Name = "pbVerteilung"
        Me.pbVerteilung.Size = New System.Drawing.Size(136, 46)
        Me.pbVerteilung.TabIndex = 4
        Me.pbVerteilung.TabStop = False
        '
        'gbKonstant
        '
        Me.gbKonstant.Controls.Add(Me.rbPosNeg)
        Me.gbKonstant.Controls.Add(Me.rbTotal)
        Me.gbKonstant.Location = New System.Drawing.Point(152, 100)
        Me.gbKonstant.Name = "gbKonstant"
        Me.gbKonstant.Size = New System.Drawing.Size(200, 38)
        Me.gbKonstant.TabIndex = 2
        Me.gbKonstant.TabStop = False
        Me.gbKonstant.Visible = False
        '
        'rbPosNeg
        '
        Me.rbPosNeg.AutoSize = True
        Me.rbPosNeg.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbPosNeg.Location = New System.Drawing.Point(82, 13)
        Me.rbPosNeg.Name = "rbPosNeg"
        Me.rbPosNeg.Size = New System.Drawing.Size(115, 18)
        Me.rbPosNeg.TabIndex = 1
        Me.rbPosNeg.Text = "Positiv / Negativ"
        Me.rbPosNeg.UseVisualStyleBackColor = True
        '
        'rbTotal
        '
        Me.rbTotal.AutoSize = True
        Me.rbTotal.Checked = True
        Me.rbTotal.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbTotal.Location = New System.Drawing.Point(7, 13)
        Me.rbTotal.Name = "rbTotal"
        Me.rbTotal.Size = New System.Drawing.Size(52, 18)
        Me.rbTotal.TabIndex = 0
        Me.rbTotal.TabStop = True
        Me.rbTotal.Text = "Total"
        Me.rbTotal.UseVisualStyleBackColor = True
        '
        'rbDurchschnitt
        '
        Me.rbDurchschnitt.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbDurchschnitt.Location = New System.Drawing.Point(7, 55)
        Me.rbDurchschnitt.Name = "rbDurchschnitt"
        Me.rbDurchschnitt.Size = New System.Drawing.Size(146, 35)
        Me.rbDurchschnitt.TabIndex = 1
        Me.rbDurchschnitt.Text = "Konstante Verteilung"
        Me.rbDurchschnitt.UseVisualStyleBackColor = True
        '
        'rbDetailed
        '
        Me.rbDetailed.Checked = True
        Me.rbDetailed.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbDetailed.Location = New System.Drawing.Point(7, 19)
        Me.rbDetailed.Name = "rbDetailed"
        Me.rbDetailed.Size = New System.Drawing.Size(146, 35)
        Me.rbDetailed.TabIndex = 0
        Me.rbDetailed.TabStop = True
        Me.rbDetailed.Text = "Genaue Verteilung"
        Me.rbDetailed.UseVisualStyleBackColor = True
        '
        'cbGroup
        '
        Me.cbGroup.AutoSize = True
        Me.cbGroup.Checked = True
        Me.cbGroup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbGroup.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbGroup.Location = New System.Drawing.Point(6, 20)
        Me.cbGroup.Name = "cbGroup"
        Me.cbGroup.Size = New System.Drawing.Size(327, 18)
        Me.cbGroup.TabIndex = 0
        Me.cbGroup.Text = "Decken in der gleichen Höhe in einem Modell gruppieren"
        Me.cbGroup.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.AutoSize = True
        Me.btnExport.BackColor = System.Drawing.Color.Red
        Me.btnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExport.FlatAppearance.BorderSize = 0
        Me.btnExport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExport.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnExport.ForeColor = System.Drawing.Color.White
        Me.btnExport.Location = New System.Drawing.Point(263, 521)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Padding = New System.Windows.Forms.Padding(12, 0, 12, 0)
        Me.btnExport.Size = New System.Drawing.Size(117, 37)
        Me.btnExport.TabIndex = 1
        Me.btnExport.Text = "Exportieren"
        Me.btnExport.UseVisualStyleBackColor = False
        '
        'btnSaveData
        '
        Me.btnSaveData.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSaveData.Location = New System.Drawing.Point(4, 539)
        Me.btnSaveData.Name = "btnSaveData"
        Me.btnSaveData.Size = New System.Drawing.Size(42, 19)
        Me.btnSaveData.TabIndex = 12
        Me.btnSaveData.Text = "Save"
        Me.btnSaveData.UseVisualStyleBackColor = True
        Me.btnSaveData.Visible = False
        '
        'btnCompare
        '
        Me.btnCompare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCompare.Location = New System.Drawing.Point(99, 539)
        Me.btnCompare.Name = "btnCompare"
        Me.btnCompare.Size = New System.Drawing.Size(64, 19)
        Me.btnCompare.TabIndex = 13
        Me.btnCompare.Text = "Compare"
        Me.btnCompare.UseVisualStyleBackColor = True
        Me.btnCompare.Visible = False
        '
        'cbSprache
        '
        Me.cbSprache.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbSprache.ForeColor = System.Drawing.Color.Red
        Me.cbSprache.FormattingEnabled = True
        Me.cbSprache.Items.AddRange(New Object() {"DE", "FR", "EN", "CZ", "SK", "HU", "PL"})
        Me.cbSprache.Location = New System.Drawing.Point(319, 11)
        Me.cbSprache.Name = "cbSprache"
        Me.cbSprache.Size = New System.Drawing.Size(63, 22)
        Me.cbSprache.TabIndex = 15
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
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pbLogo)
        Me.Panel2.Controls.Add(Me.cbSprache)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(394, 79)
        Me.Panel2.TabIndex = 67
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblProgress, Me.ProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 566)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(394, 22)
        Me.StatusStrip1.TabIndex = 68
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblProgress
        '
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(0, 17)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 16)
        Me.ProgressBar1.Visible = False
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
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Padding = New System.Windows.Forms.Padding(12, 0, 12, 0)
        Me.btnInfo.Size = New System.Drawing.Size(72, 44)
        Me.btnInfo.TabIndex = 0
        Me.btnInfo.Text = "Info"
        Me.btnInfo.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnSupport)
        Me.Panel1.Controls.Add(Me.btnInfo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 79)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(394, 44)
        Me.Panel1.TabIndex = 66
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
        Me.btnSupport.Location = New System.Drawing.Point(72, 0)
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.Padding = New System.Windows.Forms.Padding(12, 0, 12, 0)
        Me.btnSupport.Size = New System.Drawing.Size(100, 44)
        Me.btnSupport.TabIndex = 1
        Me.btnSupport.Text = "Support"
        Me.btnSupport.UseVisualStyleBackColor = True
        '
        'frm3Dto2D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(394, 588)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnCompare)
        Me.Controls.Add(Me.btnSaveData)
        Me.Controls.Add(Me.gbSettings)
        Me.Controls.Add(Me.gbOrdner)
        Me.Controls.Add(Me.btnExport)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm3Dto2D"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Modul
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbOrdner.ResumeLayout(False)
        Me.gbOrdner.PerformLayout()
        Me.gbSettings.ResumeLayout(False)
        Me.gbSettings.PerformLayout()
        Me.gbLoadDistr.ResumeLayout(False)
        Me.gbWandsegment.ResumeLayout(False)
        Me.gbWandsegment.PerformLayout()
        CType(Me.pbVerteilung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbKonstant.ResumeLayout(False)
        Me.gbKonstant.PerformLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExport As Button
    Friend WithEvents tbDirectory As TextBox
    Friend WithEvents cbOpenFolder As CheckBox
    Friend WithEvents gbOrdner As GroupBox
    Friend WithEvents gbSettings As GroupBox
    Friend WithEvents cbGroup As CheckBox
    Friend WithEvents btnFolder As Button
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents gbLoadDistr As GroupBox
    Friend WithEvents pbVerteilung As PictureBox
    Friend WithEvents gbWandsegment As GroupBox
    Friend WithEvents tbUserDef As TextBox
    Friend WithEvents rbUserDef As RadioButton
End Class
