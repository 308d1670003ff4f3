<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Deckenabsatz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Deckenabsatz))
        Me.btnGo = New System.Windows.Forms.Button()
        Me.tbxWidth = New System.Windows.Forms.TextBox()
        Me.tbxInformation = New System.Windows.Forms.TextBox()
        Me.grbMaterial = New System.Windows.Forms.GroupBox()
        Me.trvMaterial = New System.Windows.Forms.TreeView()
        Me.gbxWidth = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.prbProcess = New System.Windows.Forms.ProgressBar()
        Me.btnStartSelection = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.btnSupport = New System.Windows.Forms.Button()
        Me.grbMaterial.SuspendLayout()
        Me.gbxWidth.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.btnGo.Location = New System.Drawing.Point(227, 363)
        Me.btnGo.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(140, 42)
        Me.btnGo.TabIndex = 0
        Me.btnGo.Text = "Erstellen"
        Me.btnGo.UseVisualStyleBackColor = False
        '
        'tbxWidth
        '
        Me.tbxWidth.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxWidth.Location = New System.Drawing.Point(7, 20)
        Me.tbxWidth.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxWidth.Name = "tbxWidth"
        Me.tbxWidth.Size = New System.Drawing.Size(116, 22)
        Me.tbxWidth.TabIndex = 1
        '
        'tbxInformation
        '
        Me.tbxInformation.Location = New System.Drawing.Point(412, 129)
        Me.tbxInformation.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxInformation.Multiline = True
        Me.tbxInformation.Name = "tbxInformation"
        Me.tbxInformation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxInformation.Size = New System.Drawing.Size(228, 344)
        Me.tbxInformation.TabIndex = 2
        '
        'grbMaterial
        '
        Me.grbMaterial.Controls.Add(Me.trvMaterial)
        Me.grbMaterial.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.grbMaterial.Location = New System.Drawing.Point(10, 129)
        Me.grbMaterial.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.grbMaterial.Name = "grbMaterial"
        Me.grbMaterial.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.grbMaterial.Size = New System.Drawing.Size(363, 180)
        Me.grbMaterial.TabIndex = 3
        Me.grbMaterial.TabStop = False
        Me.grbMaterial.Text = "Material"
        '
        'trvMaterial
        '
        Me.trvMaterial.CheckBoxes = True
        Me.trvMaterial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvMaterial.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.trvMaterial.Location = New System.Drawing.Point(4, 18)
        Me.trvMaterial.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.trvMaterial.Name = "trvMaterial"
        Me.trvMaterial.Size = New System.Drawing.Size(355, 159)
        Me.trvMaterial.TabIndex = 0
        '
        'gbxWidth
        '
        Me.gbxWidth.Controls.Add(Me.Label1)
        Me.gbxWidth.Controls.Add(Me.tbxWidth)
        Me.gbxWidth.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbxWidth.Location = New System.Drawing.Point(10, 315)
        Me.gbxWidth.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbxWidth.Name = "gbxWidth"
        Me.gbxWidth.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbxWidth.Size = New System.Drawing.Size(174, 58)
        Me.gbxWidth.TabIndex = 4
        Me.gbxWidth.TabStop = False
        Me.gbxWidth.Text = "Breite"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(131, 23)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "[cm]"
        '
        'prbProcess
        '
        Me.prbProcess.Location = New System.Drawing.Point(10, 379)
        Me.prbProcess.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.prbProcess.Name = "prbProcess"
        Me.prbProcess.Size = New System.Drawing.Size(174, 25)
        Me.prbProcess.TabIndex = 6
        Me.prbProcess.Visible = False
        '
        'btnStartSelection
        '
        Me.btnStartSelection.BackColor = System.Drawing.Color.Red
        Me.btnStartSelection.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStartSelection.FlatAppearance.BorderSize = 0
        Me.btnStartSelection.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnStartSelection.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnStartSelection.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStartSelection.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnStartSelection.ForeColor = System.Drawing.Color.White
        Me.btnStartSelection.Location = New System.Drawing.Point(227, 315)
        Me.btnStartSelection.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnStartSelection.Name = "btnStartSelection"
        Me.btnStartSelection.Size = New System.Drawing.Size(140, 42)
        Me.btnStartSelection.TabIndex = 7
        Me.btnStartSelection.Text = "Bereiche wählen"
        Me.btnStartSelection.UseVisualStyleBackColor = False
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
        Me.Panel3.Size = New System.Drawing.Size(381, 44)
        Me.Panel3.TabIndex = 78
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
        Me.Panel4.Size = New System.Drawing.Size(381, 79)
        Me.Panel4.TabIndex = 79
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
        Me.cbSprache.Location = New System.Drawing.Point(304, 11)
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
        Me.btnSupport.TabIndex = 2
        Me.btnSupport.Text = "Support"
        Me.btnSupport.UseVisualStyleBackColor = True
        '
        'Deckenabsatz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(381, 421)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.btnStartSelection)
        Me.Controls.Add(Me.prbProcess)
        Me.Controls.Add(Me.gbxWidth)
        Me.Controls.Add(Me.grbMaterial)
        Me.Controls.Add(Me.tbxInformation)
        Me.Controls.Add(Me.btnGo)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Deckenabsatz"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Deckenabsatz"
        Me.grbMaterial.ResumeLayout(False)
        Me.gbxWidth.ResumeLayout(False)
        Me.gbxWidth.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnGo As Button
    Friend WithEvents tbxWidth As TextBox
    Friend WithEvents tbxInformation As TextBox
    Friend WithEvents grbMaterial As GroupBox
    Friend WithEvents trvMaterial As TreeView
    Friend WithEvents gbxWidth As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents prbProcess As ProgressBar
    Friend WithEvents btnStartSelection As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnInfo As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents cbSprache As ComboBox
    Friend WithEvents btnSupport As Button
End Class
