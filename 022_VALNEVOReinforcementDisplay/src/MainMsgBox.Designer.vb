<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainMsgBox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMsgBox))
        Me.rbActualReinf = New System.Windows.Forms.RadioButton()
        Me.rbReqReinf = New System.Windows.Forms.RadioButton()
        Me.rbReinfDiff = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbReset = New System.Windows.Forms.RadioButton()
        Me.rbAll = New System.Windows.Forms.RadioButton()
        Me.rbBottom = New System.Windows.Forms.RadioButton()
        Me.rbTop = New System.Windows.Forms.RadioButton()
        Me.rbY = New System.Windows.Forms.RadioButton()
        Me.rbX = New System.Windows.Forms.RadioButton()
        Me.CbxReinfParams = New System.Windows.Forms.CheckBox()
        Me.CbxReinfDomains = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.btnSupport = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbActualReinf
        '
        Me.rbActualReinf.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbActualReinf.BackColor = System.Drawing.Color.Red
        Me.rbActualReinf.FlatAppearance.BorderSize = 0
        Me.rbActualReinf.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.rbActualReinf.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.rbActualReinf.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.rbActualReinf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbActualReinf.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.rbActualReinf.ForeColor = System.Drawing.Color.White
        Me.rbActualReinf.Location = New System.Drawing.Point(224, 129)
        Me.rbActualReinf.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rbActualReinf.Name = "rbActualReinf"
        Me.rbActualReinf.Size = New System.Drawing.Size(194, 49)
        Me.rbActualReinf.TabIndex = 6
        Me.rbActualReinf.TabStop = True
        Me.rbActualReinf.Text = "Actual Reinforcement"
        Me.rbActualReinf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbActualReinf.UseVisualStyleBackColor = False
        '
        'rbReqReinf
        '
        Me.rbReqReinf.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbReqReinf.BackColor = System.Drawing.Color.Red
        Me.rbReqReinf.FlatAppearance.BorderSize = 0
        Me.rbReqReinf.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.rbReqReinf.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.rbReqReinf.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.rbReqReinf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbReqReinf.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.rbReqReinf.ForeColor = System.Drawing.Color.White
        Me.rbReqReinf.Location = New System.Drawing.Point(16, 129)
        Me.rbReqReinf.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rbReqReinf.Name = "rbReqReinf"
        Me.rbReqReinf.Size = New System.Drawing.Size(198, 49)
        Me.rbReqReinf.TabIndex = 7
        Me.rbReqReinf.TabStop = True
        Me.rbReqReinf.Text = "Required Reinforcement"
        Me.rbReqReinf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbReqReinf.UseVisualStyleBackColor = False
        '
        'rbReinfDiff
        '
        Me.rbReinfDiff.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbReinfDiff.BackColor = System.Drawing.Color.Red
        Me.rbReinfDiff.FlatAppearance.BorderSize = 0
        Me.rbReinfDiff.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.rbReinfDiff.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.rbReinfDiff.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.rbReinfDiff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbReinfDiff.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.rbReinfDiff.ForeColor = System.Drawing.Color.White
        Me.rbReinfDiff.Location = New System.Drawing.Point(425, 129)
        Me.rbReinfDiff.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rbReinfDiff.Name = "rbReinfDiff"
        Me.rbReinfDiff.Size = New System.Drawing.Size(201, 49)
        Me.rbReinfDiff.TabIndex = 8
        Me.rbReinfDiff.TabStop = True
        Me.rbReinfDiff.Text = "Reinforcement Difference"
        Me.rbReinfDiff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbReinfDiff.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbReset)
        Me.GroupBox1.Controls.Add(Me.rbAll)
        Me.GroupBox1.Controls.Add(Me.rbBottom)
        Me.GroupBox1.Controls.Add(Me.rbTop)
        Me.GroupBox1.Controls.Add(Me.rbY)
        Me.GroupBox1.Controls.Add(Me.rbX)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 184)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(609, 94)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'rbReset
        '
        Me.rbReset.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbReset.BackColor = System.Drawing.Color.Black
        Me.rbReset.BackgroundImage = My.Resources.Resources.BewFenster_reset2
        Me.rbReset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.rbReset.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rbReset.FlatAppearance.BorderSize = 0
        Me.rbReset.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbReset.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbReset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbReset.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReset.ForeColor = System.Drawing.Color.White
        Me.rbReset.Location = New System.Drawing.Point(509, 12)
        Me.rbReset.Margin = New System.Windows.Forms.Padding(0)
        Me.rbReset.Name = "rbReset"
        Me.rbReset.Size = New System.Drawing.Size(93, 75)
        Me.rbReset.TabIndex = 5
        Me.rbReset.Text = "Reset"
        Me.rbReset.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.rbReset.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.rbReset.UseVisualStyleBackColor = False
        '
        'rbAll
        '
        Me.rbAll.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbAll.BackColor = System.Drawing.Color.Black
        Me.rbAll.BackgroundImage = My.Resources.Resources.BewFenster_alle2
        Me.rbAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.rbAll.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rbAll.FlatAppearance.BorderSize = 0
        Me.rbAll.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbAll.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAll.ForeColor = System.Drawing.Color.White
        Me.rbAll.Location = New System.Drawing.Point(408, 12)
        Me.rbAll.Margin = New System.Windows.Forms.Padding(0)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(93, 75)
        Me.rbAll.TabIndex = 4
        Me.rbAll.Text = "All"
        Me.rbAll.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.rbAll.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.rbAll.UseVisualStyleBackColor = False
        '
        'rbBottom
        '
        Me.rbBottom.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbBottom.BackColor = System.Drawing.Color.Black
        Me.rbBottom.BackgroundImage = My.Resources.Resources.BewFenster_u2
        Me.rbBottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.rbBottom.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rbBottom.FlatAppearance.BorderSize = 0
        Me.rbBottom.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbBottom.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbBottom.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbBottom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbBottom.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBottom.ForeColor = System.Drawing.Color.White
        Me.rbBottom.Location = New System.Drawing.Point(308, 12)
        Me.rbBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.rbBottom.Name = "rbBottom"
        Me.rbBottom.Size = New System.Drawing.Size(93, 75)
        Me.rbBottom.TabIndex = 3
        Me.rbBottom.Text = "Bottom"
        Me.rbBottom.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.rbBottom.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.rbBottom.UseVisualStyleBackColor = False
        '
        'rbTop
        '
        Me.rbTop.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbTop.BackColor = System.Drawing.Color.Black
        Me.rbTop.BackgroundImage = My.Resources.Resources.BewFenster_o2
        Me.rbTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.rbTop.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rbTop.FlatAppearance.BorderSize = 0
        Me.rbTop.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbTop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbTop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbTop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbTop.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTop.ForeColor = System.Drawing.Color.White
        Me.rbTop.Location = New System.Drawing.Point(208, 12)
        Me.rbTop.Margin = New System.Windows.Forms.Padding(0)
        Me.rbTop.Name = "rbTop"
        Me.rbTop.Size = New System.Drawing.Size(93, 75)
        Me.rbTop.TabIndex = 2
        Me.rbTop.Text = "Top"
        Me.rbTop.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.rbTop.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.rbTop.UseVisualStyleBackColor = False
        '
        'rbY
        '
        Me.rbY.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbY.BackColor = System.Drawing.Color.Black
        Me.rbY.BackgroundImage = My.Resources.Resources.BewFenster_y2
        Me.rbY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.rbY.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rbY.FlatAppearance.BorderSize = 0
        Me.rbY.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbY.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbY.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbY.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbY.ForeColor = System.Drawing.Color.White
        Me.rbY.Location = New System.Drawing.Point(107, 12)
        Me.rbY.Margin = New System.Windows.Forms.Padding(0)
        Me.rbY.Name = "rbY"
        Me.rbY.Size = New System.Drawing.Size(93, 75)
        Me.rbY.TabIndex = 1
        Me.rbY.Text = "Y"
        Me.rbY.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.rbY.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.rbY.UseVisualStyleBackColor = False
        '
        'rbX
        '
        Me.rbX.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbX.BackColor = System.Drawing.Color.Black
        Me.rbX.BackgroundImage = My.Resources.Resources.BewFenster_x2
        Me.rbX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.rbX.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rbX.FlatAppearance.BorderSize = 0
        Me.rbX.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbX.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbX.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbX.ForeColor = System.Drawing.Color.White
        Me.rbX.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.rbX.Location = New System.Drawing.Point(7, 12)
        Me.rbX.Margin = New System.Windows.Forms.Padding(0)
        Me.rbX.Name = "rbX"
        Me.rbX.Size = New System.Drawing.Size(93, 75)
        Me.rbX.TabIndex = 0
        Me.rbX.Text = "X"
        Me.rbX.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.rbX.UseVisualStyleBackColor = False
        '
        'CbxReinfParams
        '
        Me.CbxReinfParams.BackColor = System.Drawing.Color.Transparent
        Me.CbxReinfParams.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CbxReinfParams.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.CbxReinfParams.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CbxReinfParams.Location = New System.Drawing.Point(16, 284)
        Me.CbxReinfParams.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CbxReinfParams.Name = "CbxReinfParams"
        Me.CbxReinfParams.Size = New System.Drawing.Size(282, 18)
        Me.CbxReinfParams.TabIndex = 10
        Me.CbxReinfParams.Text = "Display reinforcement parameters"
        Me.CbxReinfParams.UseVisualStyleBackColor = False
        '
        'CbxReinfDomains
        '
        Me.CbxReinfDomains.BackColor = System.Drawing.Color.Transparent
        Me.CbxReinfDomains.Checked = True
        Me.CbxReinfDomains.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbxReinfDomains.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CbxReinfDomains.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.CbxReinfDomains.Location = New System.Drawing.Point(16, 309)
        Me.CbxReinfDomains.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CbxReinfDomains.Name = "CbxReinfDomains"
        Me.CbxReinfDomains.Size = New System.Drawing.Size(264, 18)
        Me.CbxReinfDomains.TabIndex = 11
        Me.CbxReinfDomains.Text = "Display reinforcement domains "
        Me.CbxReinfDomains.UseVisualStyleBackColor = False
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
        Me.Panel3.Size = New System.Drawing.Size(637, 44)
        Me.Panel3.TabIndex = 76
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
        Me.Panel4.Size = New System.Drawing.Size(637, 79)
        Me.Panel4.TabIndex = 77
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
        Me.cbSprache.Location = New System.Drawing.Point(560, 11)
        Me.cbSprache.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.cbSprache.Name = "cbSprache"
        Me.cbSprache.Size = New System.Drawing.Size(63, 22)
        Me.cbSprache.TabIndex = 15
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
        Me.btnSupport.TabIndex = 1
        Me.btnSupport.Text = "Support"
        Me.btnSupport.UseVisualStyleBackColor = True
        '
        'MainMsgBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(637, 335)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.CbxReinfDomains)
        Me.Controls.Add(Me.CbxReinfParams)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.rbReinfDiff)
        Me.Controls.Add(Me.rbReqReinf)
        Me.Controls.Add(Me.rbActualReinf)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainMsgBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Reinforcement display"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rbActualReinf As RadioButton
    Friend WithEvents rbReqReinf As RadioButton
    Friend WithEvents rbReinfDiff As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbReset As RadioButton
    Friend WithEvents rbAll As RadioButton
    Friend WithEvents rbBottom As RadioButton
    Friend WithEvents rbTop As RadioButton
    Friend WithEvents rbY As RadioButton
    Friend WithEvents rbX As RadioButton
    Friend WithEvents CbxReinfParams As CheckBox
    Friend WithEvents CbxReinfDomains As CheckBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnInfo As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents cbSprache As ComboBox
    Friend WithEvents btnSupport As Button
End Class
