<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class WallDefinition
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WallDefinition))
        Me.lblEH = New System.Windows.Forms.Label()
        Me.tbEH = New System.Windows.Forms.TextBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.pbLoadWalls = New System.Windows.Forms.ProgressBar()
        Me.btnWallBem = New System.Windows.Forms.Button()
        Me.btnWandErk = New System.Windows.Forms.Button()
        Me.btnBerLo = New System.Windows.Forms.Button()
        Me.btnWandAdd = New System.Windows.Forms.Button()
        Me.btnBerAdd = New System.Windows.Forms.Button()
        Me.btnWandLo = New System.Windows.Forms.Button()
        Me.btnFromModel = New System.Windows.Forms.Button()
        Me.cbAxisZeigen = New System.Windows.Forms.CheckBox()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.gbWand = New System.Windows.Forms.GroupBox()
        Me.gbBereich = New System.Windows.Forms.GroupBox()
        Me.btnSupport = New System.Windows.Forms.Button()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbWand.SuspendLayout()
        Me.gbBereich.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblEH
        '
        Me.lblEH.AutoSize = True
        Me.lblEH.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblEH.Location = New System.Drawing.Point(13, 142)
        Me.lblEH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEH.Name = "lblEH"
        Me.lblEH.Size = New System.Drawing.Size(123, 14)
        Me.lblEH.TabIndex = 37
        Me.lblEH.Text = "Einspannhorizont [m]"
        '
        'tbEH
        '
        Me.tbEH.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbEH.Location = New System.Drawing.Point(16, 159)
        Me.tbEH.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbEH.Name = "tbEH"
        Me.tbEH.Size = New System.Drawing.Size(98, 22)
        Me.tbEH.TabIndex = 36
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.SystemColors.Window
        Me.TreeView1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.TreeView1.Location = New System.Drawing.Point(171, 142)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(274, 237)
        Me.TreeView1.TabIndex = 0
        '
        'pbLoadWalls
        '
        Me.pbLoadWalls.Location = New System.Drawing.Point(13, 409)
        Me.pbLoadWalls.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pbLoadWalls.MarqueeAnimationSpeed = 100000
        Me.pbLoadWalls.Name = "pbLoadWalls"
        Me.pbLoadWalls.Size = New System.Drawing.Size(432, 24)
        Me.pbLoadWalls.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pbLoadWalls.TabIndex = 0
        Me.pbLoadWalls.Visible = False
        '
        'btnWallBem
        '
        Me.btnWallBem.BackColor = System.Drawing.Color.Red
        Me.btnWallBem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnWallBem.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnWallBem.Enabled = False
        Me.btnWallBem.FlatAppearance.BorderSize = 0
        Me.btnWallBem.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnWallBem.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnWallBem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWallBem.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnWallBem.ForeColor = System.Drawing.Color.White
        Me.btnWallBem.Location = New System.Drawing.Point(452, 378)
        Me.btnWallBem.Margin = New System.Windows.Forms.Padding(0)
        Me.btnWallBem.Name = "btnWallBem"
        Me.btnWallBem.Size = New System.Drawing.Size(174, 52)
        Me.btnWallBem.TabIndex = 38
        Me.btnWallBem.Text = "OK"
        Me.btnWallBem.UseVisualStyleBackColor = False
        '
        'btnWandErk
        '
        Me.btnWandErk.BackColor = System.Drawing.Color.Red
        Me.btnWandErk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnWandErk.FlatAppearance.BorderSize = 0
        Me.btnWandErk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWandErk.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnWandErk.ForeColor = System.Drawing.Color.White
        Me.btnWandErk.Location = New System.Drawing.Point(452, 237)
        Me.btnWandErk.Margin = New System.Windows.Forms.Padding(0)
        Me.btnWandErk.Name = "btnWandErk"
        Me.btnWandErk.Size = New System.Drawing.Size(174, 50)
        Me.btnWandErk.TabIndex = 35
        Me.btnWandErk.Text = "Wände vom Modell laden"
        Me.btnWandErk.UseVisualStyleBackColor = False
        '
        'btnBerLo
        '
        Me.btnBerLo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnBerLo.BackColor = System.Drawing.Color.Red
        Me.btnBerLo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBerLo.FlatAppearance.BorderSize = 0
        Me.btnBerLo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBerLo.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnBerLo.ForeColor = System.Drawing.Color.White
        Me.btnBerLo.Location = New System.Drawing.Point(51, 18)
        Me.btnBerLo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBerLo.Name = "btnBerLo"
        Me.btnBerLo.Size = New System.Drawing.Size(26, 26)
        Me.btnBerLo.TabIndex = 31
        Me.btnBerLo.Text = "-"
        Me.btnBerLo.UseVisualStyleBackColor = False
        '
        'btnWandAdd
        '
        Me.btnWandAdd.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnWandAdd.BackColor = System.Drawing.Color.Red
        Me.btnWandAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnWandAdd.FlatAppearance.BorderSize = 0
        Me.btnWandAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWandAdd.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnWandAdd.ForeColor = System.Drawing.Color.White
        Me.btnWandAdd.Location = New System.Drawing.Point(13, 21)
        Me.btnWandAdd.Margin = New System.Windows.Forms.Padding(0)
        Me.btnWandAdd.Name = "btnWandAdd"
        Me.btnWandAdd.Size = New System.Drawing.Size(26, 26)
        Me.btnWandAdd.TabIndex = 34
        Me.btnWandAdd.Text = "+"
        Me.btnWandAdd.UseVisualStyleBackColor = False
        '
        'btnBerAdd
        '
        Me.btnBerAdd.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnBerAdd.BackColor = System.Drawing.Color.Red
        Me.btnBerAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBerAdd.FlatAppearance.BorderSize = 0
        Me.btnBerAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBerAdd.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnBerAdd.ForeColor = System.Drawing.Color.White
        Me.btnBerAdd.Location = New System.Drawing.Point(13, 18)
        Me.btnBerAdd.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBerAdd.Name = "btnBerAdd"
        Me.btnBerAdd.Size = New System.Drawing.Size(26, 26)
        Me.btnBerAdd.TabIndex = 32
        Me.btnBerAdd.Text = "+"
        Me.btnBerAdd.UseVisualStyleBackColor = False
        '
        'btnWandLo
        '
        Me.btnWandLo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnWandLo.BackColor = System.Drawing.Color.Red
        Me.btnWandLo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnWandLo.FlatAppearance.BorderSize = 0
        Me.btnWandLo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWandLo.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnWandLo.ForeColor = System.Drawing.Color.White
        Me.btnWandLo.Location = New System.Drawing.Point(48, 21)
        Me.btnWandLo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnWandLo.Name = "btnWandLo"
        Me.btnWandLo.Size = New System.Drawing.Size(26, 26)
        Me.btnWandLo.TabIndex = 33
        Me.btnWandLo.Text = "-"
        Me.btnWandLo.UseVisualStyleBackColor = False
        '
        'btnFromModel
        '
        Me.btnFromModel.BackColor = System.Drawing.Color.Red
        Me.btnFromModel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFromModel.FlatAppearance.BorderSize = 0
        Me.btnFromModel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnFromModel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnFromModel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFromModel.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnFromModel.ForeColor = System.Drawing.Color.White
        Me.btnFromModel.Location = New System.Drawing.Point(16, 184)
        Me.btnFromModel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFromModel.Name = "btnFromModel"
        Me.btnFromModel.Size = New System.Drawing.Size(98, 53)
        Me.btnFromModel.TabIndex = 41
        Me.btnFromModel.Text = "im Modell klicken"
        Me.btnFromModel.UseVisualStyleBackColor = False
        '
        'cbAxisZeigen
        '
        Me.cbAxisZeigen.AutoSize = True
        Me.cbAxisZeigen.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbAxisZeigen.Location = New System.Drawing.Point(16, 385)
        Me.cbAxisZeigen.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbAxisZeigen.Name = "cbAxisZeigen"
        Me.cbAxisZeigen.Size = New System.Drawing.Size(159, 18)
        Me.cbAxisZeigen.TabIndex = 42
        Me.cbAxisZeigen.Tag = "ShowAxis"
        Me.cbAxisZeigen.Text = "Wände in AxisVM zeigen"
        Me.cbAxisZeigen.UseVisualStyleBackColor = True
        '
        'btnDown
        '
        Me.btnDown.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDown.BackColor = System.Drawing.Color.Red
        Me.btnDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDown.FlatAppearance.BorderSize = 0
        Me.btnDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDown.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnDown.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnDown.Location = New System.Drawing.Point(13, 55)
        Me.btnDown.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(26, 26)
        Me.btnDown.TabIndex = 43
        Me.btnDown.Text = "▼"
        Me.btnDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDown.UseVisualStyleBackColor = False
        '
        'btnUp
        '
        Me.btnUp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnUp.BackColor = System.Drawing.Color.Red
        Me.btnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUp.FlatAppearance.BorderSize = 0
        Me.btnUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUp.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnUp.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnUp.Location = New System.Drawing.Point(51, 55)
        Me.btnUp.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(26, 26)
        Me.btnUp.TabIndex = 44
        Me.btnUp.Text = "▲"
        Me.btnUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUp.UseVisualStyleBackColor = False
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
        Me.Panel3.Size = New System.Drawing.Size(634, 44)
        Me.Panel3.TabIndex = 82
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
        Me.Panel4.Size = New System.Drawing.Size(634, 79)
        Me.Panel4.TabIndex = 83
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
        Me.cbSprache.Items.AddRange(New Object() {"DE", "FR", "PTBR", "EN"})
        Me.cbSprache.Location = New System.Drawing.Point(557, 11)
        Me.cbSprache.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.cbSprache.Name = "cbSprache"
        Me.cbSprache.Size = New System.Drawing.Size(63, 22)
        Me.cbSprache.TabIndex = 15
        '
        'gbWand
        '
        Me.gbWand.Controls.Add(Me.btnWandLo)
        Me.gbWand.Controls.Add(Me.btnWandAdd)
        Me.gbWand.Location = New System.Drawing.Point(452, 142)
        Me.gbWand.Name = "gbWand"
        Me.gbWand.Size = New System.Drawing.Size(84, 92)
        Me.gbWand.TabIndex = 84
        Me.gbWand.TabStop = False
        Me.gbWand.Text = "Wände"
        '
        'gbBereich
        '
        Me.gbBereich.Controls.Add(Me.btnBerLo)
        Me.gbBereich.Controls.Add(Me.btnBerAdd)
        Me.gbBereich.Controls.Add(Me.btnUp)
        Me.gbBereich.Controls.Add(Me.btnDown)
        Me.gbBereich.Location = New System.Drawing.Point(542, 142)
        Me.gbBereich.Name = "gbBereich"
        Me.gbBereich.Size = New System.Drawing.Size(84, 92)
        Me.gbBereich.TabIndex = 85
        Me.gbBereich.TabStop = False
        Me.gbBereich.Text = "Bereiche"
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
        'WallDefinition
        '
        Me.AcceptButton = Me.btnWallBem
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(634, 439)
        Me.Controls.Add(Me.gbBereich)
        Me.Controls.Add(Me.gbWand)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.pbLoadWalls)
        Me.Controls.Add(Me.cbAxisZeigen)
        Me.Controls.Add(Me.btnFromModel)
        Me.Controls.Add(Me.btnWallBem)
        Me.Controls.Add(Me.lblEH)
        Me.Controls.Add(Me.tbEH)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.btnWandErk)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WallDefinition"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Bemessung von Erdbebenwänden"
        Me.TopMost = True
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbWand.ResumeLayout(False)
        Me.gbBereich.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TreeView1 As TreeView
    Friend WithEvents btnBerLo As Button
    Friend WithEvents btnWandErk As Button
    Friend WithEvents btnWandAdd As Button
    Friend WithEvents btnWandLo As Button
    Friend WithEvents btnBerAdd As Button
    Friend WithEvents lblEH As Label
    Friend WithEvents tbEH As TextBox
    Friend WithEvents btnWallBem As Button
    Friend WithEvents btnFromModel As Button
    Friend WithEvents cbAxisZeigen As CheckBox
    Friend WithEvents btnDown As Button
    Friend WithEvents btnUp As Button
    Friend WithEvents pbLoadWalls As ProgressBar
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnInfo As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents cbSprache As ComboBox
    Friend WithEvents gbWand As GroupBox
    Friend WithEvents gbBereich As GroupBox
    Friend WithEvents btnSupport As Button
End Class
