<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainMask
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMask))
        Me.btnStart = New System.Windows.Forms.Button()
        Me.lblRho = New System.Windows.Forms.Label()
        Me.lblVed = New System.Windows.Forms.Label()
        Me.lblStiffness = New System.Windows.Forms.Label()
        Me.nudRho = New System.Windows.Forms.NumericUpDown()
        Me.nudVed = New System.Windows.Forms.NumericUpDown()
        Me.nudSteifigkeit = New System.Windows.Forms.NumericUpDown()
        Me.pbcydeto = New System.Windows.Forms.PictureBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnReset = New System.Windows.Forms.Button()
        Me.rbFE = New System.Windows.Forms.RadioButton()
        Me.rbHF = New System.Windows.Forms.RadioButton()
        Me.lblResults = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.btnSupport = New System.Windows.Forms.Button()
        CType(Me.nudRho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSteifigkeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbcydeto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnStart
        '
        Me.btnStart.BackColor = System.Drawing.Color.Red
        Me.btnStart.FlatAppearance.BorderSize = 0
        Me.btnStart.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.btnStart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnStart.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStart.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnStart.ForeColor = System.Drawing.Color.White
        Me.btnStart.Location = New System.Drawing.Point(214, 278)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(149, 47)
        Me.btnStart.TabIndex = 0
        Me.btnStart.Text = "Decke prüfen"
        Me.btnStart.UseVisualStyleBackColor = False
        '
        'lblRho
        '
        Me.lblRho.AutoSize = True
        Me.lblRho.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblRho.Location = New System.Drawing.Point(18, 133)
        Me.lblRho.Name = "lblRho"
        Me.lblRho.Size = New System.Drawing.Size(109, 14)
        Me.lblRho.TabIndex = 3
        Me.lblRho.Text = "ρ-Reduktionsfaktor"
        '
        'lblVed
        '
        Me.lblVed.AutoSize = True
        Me.lblVed.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblVed.Location = New System.Drawing.Point(19, 161)
        Me.lblVed.Name = "lblVed"
        Me.lblVed.Size = New System.Drawing.Size(125, 14)
        Me.lblVed.TabIndex = 4
        Me.lblVed.Text = "Grenzwert Ved [kN/m]"
        '
        'lblStiffness
        '
        Me.lblStiffness.AutoSize = True
        Me.lblStiffness.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblStiffness.Location = New System.Drawing.Point(19, 188)
        Me.lblStiffness.Name = "lblStiffness"
        Me.lblStiffness.Size = New System.Drawing.Size(155, 14)
        Me.lblStiffness.TabIndex = 7
        Me.lblStiffness.Text = "Steifigkeitsreduktionsfaktor"
        '
        'nudRho
        '
        Me.nudRho.DecimalPlaces = 2
        Me.nudRho.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.nudRho.Location = New System.Drawing.Point(239, 129)
        Me.nudRho.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRho.Name = "nudRho"
        Me.nudRho.Size = New System.Drawing.Size(53, 22)
        Me.nudRho.TabIndex = 9
        Me.nudRho.Value = New Decimal(New Integer() {75, 0, 0, 131072})
        '
        'nudVed
        '
        Me.nudVed.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.nudVed.Location = New System.Drawing.Point(239, 156)
        Me.nudVed.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nudVed.Name = "nudVed"
        Me.nudVed.Size = New System.Drawing.Size(53, 22)
        Me.nudVed.TabIndex = 10
        Me.nudVed.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudSteifigkeit
        '
        Me.nudSteifigkeit.DecimalPlaces = 2
        Me.nudSteifigkeit.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.nudSteifigkeit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudSteifigkeit.Location = New System.Drawing.Point(239, 183)
        Me.nudSteifigkeit.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudSteifigkeit.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudSteifigkeit.Name = "nudSteifigkeit"
        Me.nudSteifigkeit.Size = New System.Drawing.Size(53, 22)
        Me.nudSteifigkeit.TabIndex = 11
        Me.nudSteifigkeit.Value = New Decimal(New Integer() {95, 0, 0, 131072})
        '
        'pbcydeto
        '
        Me.pbcydeto.Image = My.Resources.Resources.Logo_Cydeto
        Me.pbcydeto.Location = New System.Drawing.Point(14, 278)
        Me.pbcydeto.Name = "pbcydeto"
        Me.pbcydeto.Size = New System.Drawing.Size(50, 47)
        Me.pbcydeto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbcydeto.TabIndex = 12
        Me.pbcydeto.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbcydeto, "Entwickelt mit Unterstützung von cydeto GmbH")
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 331)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(352, 11)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 15
        Me.ProgressBar1.Visible = False
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.Red
        Me.btnReset.FlatAppearance.BorderSize = 0
        Me.btnReset.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.btnReset.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnReset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReset.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnReset.ForeColor = System.Drawing.Color.White
        Me.btnReset.Location = New System.Drawing.Point(82, 278)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(112, 47)
        Me.btnReset.TabIndex = 16
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'rbFE
        '
        Me.rbFE.FlatAppearance.BorderSize = 0
        Me.rbFE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbFE.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbFE.Location = New System.Drawing.Point(107, 253)
        Me.rbFE.Name = "rbFE"
        Me.rbFE.Size = New System.Drawing.Size(174, 18)
        Me.rbFE.TabIndex = 17
        Me.rbFE.Text = "Flächenelemente"
        Me.rbFE.UseVisualStyleBackColor = True
        '
        'rbHF
        '
        Me.rbHF.Checked = True
        Me.rbHF.FlatAppearance.BorderSize = 0
        Me.rbHF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbHF.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbHF.Location = New System.Drawing.Point(108, 224)
        Me.rbHF.Name = "rbHF"
        Me.rbHF.Size = New System.Drawing.Size(173, 18)
        Me.rbHF.TabIndex = 18
        Me.rbHF.TabStop = True
        Me.rbHF.Text = "Hintergrundfolie"
        Me.rbHF.UseVisualStyleBackColor = True
        '
        'lblResults
        '
        Me.lblResults.AutoSize = True
        Me.lblResults.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblResults.Location = New System.Drawing.Point(19, 226)
        Me.lblResults.Name = "lblResults"
        Me.lblResults.Size = New System.Drawing.Size(85, 14)
        Me.lblResults.TabIndex = 19
        Me.lblResults.Text = "Ergebnisse als"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.btnSupport)
        Me.Panel3.Controls.Add(Me.btnInfo)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 79)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(374, 44)
        Me.Panel3.TabIndex = 72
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
        Me.btnInfo.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Padding = New System.Windows.Forms.Padding(14, 0, 14, 0)
        Me.btnInfo.Size = New System.Drawing.Size(76, 44)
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
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(374, 79)
        Me.Panel4.TabIndex = 73
        '
        'pbLogo
        '
        Me.pbLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbLogo.Location = New System.Drawing.Point(14, 10)
        Me.pbLogo.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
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
        Me.cbSprache.Items.AddRange(New Object() {"DE", "EN", "FR"})
        Me.cbSprache.Location = New System.Drawing.Point(298, 10)
        Me.cbSprache.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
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
        Me.btnSupport.Location = New System.Drawing.Point(76, 0)
        Me.btnSupport.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.Padding = New System.Windows.Forms.Padding(14, 0, 14, 0)
        Me.btnSupport.Size = New System.Drawing.Size(104, 44)
        Me.btnSupport.TabIndex = 1
        Me.btnSupport.Text = "Support"
        Me.btnSupport.UseVisualStyleBackColor = True
        '
        'MainMask
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(374, 347)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.lblResults)
        Me.Controls.Add(Me.rbHF)
        Me.Controls.Add(Me.rbFE)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.pbcydeto)
        Me.Controls.Add(Me.nudSteifigkeit)
        Me.Controls.Add(Me.nudVed)
        Me.Controls.Add(Me.nudRho)
        Me.Controls.Add(Me.lblStiffness)
        Me.Controls.Add(Me.lblVed)
        Me.Controls.Add(Me.lblRho)
        Me.Controls.Add(Me.btnStart)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainMask"
        Me.Text = "Ersatz-Hohlkörperdecke"
        Me.TopMost = True
        CType(Me.nudRho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSteifigkeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbcydeto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnStart As Button
    Friend WithEvents lblRho As Label
    Friend WithEvents lblVed As Label
    Friend WithEvents lblStiffness As Label
    Friend WithEvents nudRho As NumericUpDown
    Friend WithEvents nudVed As NumericUpDown
    Friend WithEvents nudSteifigkeit As NumericUpDown
    Friend WithEvents pbcydeto As PictureBox
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btnReset As Button
    Friend WithEvents rbFE As RadioButton
    Friend WithEvents rbHF As RadioButton
    Friend WithEvents lblResults As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnInfo As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents cbSprache As ComboBox
    Friend WithEvents btnSupport As Button
End Class
