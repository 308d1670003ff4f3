<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class castellatedbeam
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(castellatedbeam))
        Me.btnCastellatedBeam = New System.Windows.Forms.Button()
        Me.radioButtonSZS = New System.Windows.Forms.RadioButton()
        Me.RDBAxisVisible = New System.Windows.Forms.RadioButton()
        Me.RDBAxisInvisible = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.computation_info = New System.Windows.Forms.Label()
        Me.progress_info = New System.Windows.Forms.Label()
        Me.btnSTOP = New System.Windows.Forms.Button()
        Me.setInitSectBtn = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.text_1 = New System.Windows.Forms.Label()
        Me.text_phi = New System.Windows.Forms.Label()
        Me.unit_1 = New System.Windows.Forms.Label()
        Me.tbxPhiValue = New System.Windows.Forms.NumericUpDown()
        Me.radioButtonCustom = New System.Windows.Forms.RadioButton()
        Me.text_2 = New System.Windows.Forms.Label()
        Me.tbxeValue = New System.Windows.Forms.TextBox()
        Me.text_e = New System.Windows.Forms.Label()
        Me.unit_2 = New System.Windows.Forms.Label()
        Me.text_h1 = New System.Windows.Forms.Label()
        Me.tbxh1Value = New System.Windows.Forms.TextBox()
        Me.unit_3 = New System.Windows.Forms.Label()
        Me.text_3 = New System.Windows.Forms.Label()
        Me.tbxhtotValue = New System.Windows.Forms.Label()
        Me.text_htot = New System.Windows.Forms.Label()
        Me.tbxhtot = New System.Windows.Forms.TextBox()
        Me.text_4 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ToolTip_BtnCAST = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_BtnSetBack = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTipSAVE = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.btnSupport = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.tbxPhiValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCastellatedBeam
        '
        Me.btnCastellatedBeam.BackColor = System.Drawing.Color.Red
        Me.btnCastellatedBeam.BackgroundImage = My.Resources.Resources.WAB1
        Me.btnCastellatedBeam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCastellatedBeam.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnCastellatedBeam.FlatAppearance.BorderSize = 0
        Me.btnCastellatedBeam.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.btnCastellatedBeam.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnCastellatedBeam.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnCastellatedBeam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCastellatedBeam.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCastellatedBeam.ForeColor = System.Drawing.Color.White
        Me.btnCastellatedBeam.Location = New System.Drawing.Point(369, 203)
        Me.btnCastellatedBeam.Name = "btnCastellatedBeam"
        Me.btnCastellatedBeam.Size = New System.Drawing.Size(109, 48)
        Me.btnCastellatedBeam.TabIndex = 17
        Me.btnCastellatedBeam.UseVisualStyleBackColor = False
        '
        'radioButtonSZS
        '
        Me.radioButtonSZS.AutoSize = True
        Me.radioButtonSZS.Checked = True
        Me.radioButtonSZS.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.radioButtonSZS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radioButtonSZS.Location = New System.Drawing.Point(5, 19)
        Me.radioButtonSZS.Name = "radioButtonSZS"
        Me.radioButtonSZS.Size = New System.Drawing.Size(92, 18)
        Me.radioButtonSZS.TabIndex = 39
        Me.radioButtonSZS.TabStop = True
        Me.radioButtonSZS.Text = "gemäss SZS"
        Me.radioButtonSZS.UseVisualStyleBackColor = True
        '
        'RDBAxisVisible
        '
        Me.RDBAxisVisible.AutoSize = True
        Me.RDBAxisVisible.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RDBAxisVisible.Location = New System.Drawing.Point(5, 42)
        Me.RDBAxisVisible.Name = "RDBAxisVisible"
        Me.RDBAxisVisible.Size = New System.Drawing.Size(69, 18)
        Me.RDBAxisVisible.TabIndex = 46
        Me.RDBAxisVisible.Text = "sichtbar"
        Me.RDBAxisVisible.UseVisualStyleBackColor = True
        '
        'RDBAxisInvisible
        '
        Me.RDBAxisInvisible.AutoSize = True
        Me.RDBAxisInvisible.Checked = True
        Me.RDBAxisInvisible.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RDBAxisInvisible.Location = New System.Drawing.Point(5, 19)
        Me.RDBAxisInvisible.Name = "RDBAxisInvisible"
        Me.RDBAxisInvisible.Size = New System.Drawing.Size(73, 18)
        Me.RDBAxisInvisible.TabIndex = 47
        Me.RDBAxisInvisible.TabStop = True
        Me.RDBAxisInvisible.Text = "versteckt"
        Me.RDBAxisInvisible.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RDBAxisVisible)
        Me.GroupBox1.Controls.Add(Me.RDBAxisInvisible)
        Me.GroupBox1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(369, 131)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(109, 67)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "AxisVM Modell "
        '
        'computation_info
        '
        Me.computation_info.AutoSize = True
        Me.computation_info.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.computation_info.Location = New System.Drawing.Point(14, 307)
        Me.computation_info.Name = "computation_info"
        Me.computation_info.Size = New System.Drawing.Size(42, 15)
        Me.computation_info.TabIndex = 50
        Me.computation_info.Text = "Label1"
        Me.computation_info.Visible = False
        '
        'progress_info
        '
        Me.progress_info.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.progress_info.Location = New System.Drawing.Point(62, 308)
        Me.progress_info.Name = "progress_info"
        Me.progress_info.Size = New System.Drawing.Size(134, 44)
        Me.progress_info.TabIndex = 51
        Me.progress_info.Text = "Label1"
        Me.progress_info.Visible = False
        '
        'btnSTOP
        '
        Me.btnSTOP.AutoSize = True
        Me.btnSTOP.BackColor = System.Drawing.Color.Red
        Me.btnSTOP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSTOP.FlatAppearance.BorderSize = 0
        Me.btnSTOP.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.btnSTOP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnSTOP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnSTOP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSTOP.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSTOP.ForeColor = System.Drawing.Color.White
        Me.btnSTOP.Location = New System.Drawing.Point(369, 307)
        Me.btnSTOP.Name = "btnSTOP"
        Me.btnSTOP.Padding = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnSTOP.Size = New System.Drawing.Size(109, 42)
        Me.btnSTOP.TabIndex = 52
        Me.btnSTOP.Text = "Abbrechen"
        Me.btnSTOP.UseVisualStyleBackColor = False
        Me.btnSTOP.Visible = False
        '
        'setInitSectBtn
        '
        Me.setInitSectBtn.BackColor = System.Drawing.Color.Red
        Me.setInitSectBtn.BackgroundImage = My.Resources.Resources.WAB2
        Me.setInitSectBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.setInitSectBtn.FlatAppearance.BorderSize = 0
        Me.setInitSectBtn.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.setInitSectBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.setInitSectBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.setInitSectBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.setInitSectBtn.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.setInitSectBtn.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.setInitSectBtn.Location = New System.Drawing.Point(369, 255)
        Me.setInitSectBtn.Name = "setInitSectBtn"
        Me.setInitSectBtn.Size = New System.Drawing.Size(109, 48)
        Me.setInitSectBtn.TabIndex = 56
        Me.setInitSectBtn.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'text_1
        '
        Me.text_1.AutoSize = True
        Me.text_1.Enabled = False
        Me.text_1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.text_1.Location = New System.Drawing.Point(127, 69)
        Me.text_1.Name = "text_1"
        Me.text_1.Size = New System.Drawing.Size(79, 14)
        Me.text_1.TabIndex = 20
        Me.text_1.Text = "Schnittwinkel"
        '
        'text_phi
        '
        Me.text_phi.AutoSize = True
        Me.text_phi.Enabled = False
        Me.text_phi.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.text_phi.Location = New System.Drawing.Point(242, 69)
        Me.text_phi.Name = "text_phi"
        Me.text_phi.Size = New System.Drawing.Size(24, 14)
        Me.text_phi.TabIndex = 24
        Me.text_phi.Text = "phi"
        '
        'unit_1
        '
        Me.unit_1.AutoSize = True
        Me.unit_1.Enabled = False
        Me.unit_1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.unit_1.Location = New System.Drawing.Point(316, 70)
        Me.unit_1.Name = "unit_1"
        Me.unit_1.Size = New System.Drawing.Size(17, 14)
        Me.unit_1.TabIndex = 25
        Me.unit_1.Text = "[°]"
        '
        'tbxPhiValue
        '
        Me.tbxPhiValue.Enabled = False
        Me.tbxPhiValue.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxPhiValue.Location = New System.Drawing.Point(272, 68)
        Me.tbxPhiValue.Maximum = New Decimal(New Integer() {70, 0, 0, 0})
        Me.tbxPhiValue.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.tbxPhiValue.Name = "tbxPhiValue"
        Me.tbxPhiValue.Size = New System.Drawing.Size(38, 22)
        Me.tbxPhiValue.TabIndex = 27
        Me.tbxPhiValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbxPhiValue.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'radioButtonCustom
        '
        Me.radioButtonCustom.AutoSize = True
        Me.radioButtonCustom.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.radioButtonCustom.Location = New System.Drawing.Point(5, 51)
        Me.radioButtonCustom.Name = "radioButtonCustom"
        Me.radioButtonCustom.Size = New System.Drawing.Size(116, 18)
        Me.radioButtonCustom.TabIndex = 28
        Me.radioButtonCustom.Text = "benutzerdefiniert"
        Me.radioButtonCustom.UseVisualStyleBackColor = True
        '
        'text_2
        '
        Me.text_2.AutoSize = True
        Me.text_2.Enabled = False
        Me.text_2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.text_2.Location = New System.Drawing.Point(127, 93)
        Me.text_2.Name = "text_2"
        Me.text_2.Size = New System.Drawing.Size(75, 14)
        Me.text_2.TabIndex = 31
        Me.text_2.Text = "Wabenmass"
        '
        'tbxeValue
        '
        Me.tbxeValue.Enabled = False
        Me.tbxeValue.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxeValue.Location = New System.Drawing.Point(272, 91)
        Me.tbxeValue.Name = "tbxeValue"
        Me.tbxeValue.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.tbxeValue.Size = New System.Drawing.Size(39, 22)
        Me.tbxeValue.TabIndex = 32
        Me.tbxeValue.Text = "0.1"
        Me.tbxeValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'text_e
        '
        Me.text_e.AutoSize = True
        Me.text_e.Enabled = False
        Me.text_e.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.text_e.Location = New System.Drawing.Point(242, 95)
        Me.text_e.Name = "text_e"
        Me.text_e.Size = New System.Drawing.Size(13, 14)
        Me.text_e.TabIndex = 33
        Me.text_e.Text = "e"
        '
        'unit_2
        '
        Me.unit_2.AutoSize = True
        Me.unit_2.Enabled = False
        Me.unit_2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.unit_2.Location = New System.Drawing.Point(315, 94)
        Me.unit_2.Name = "unit_2"
        Me.unit_2.Size = New System.Drawing.Size(24, 14)
        Me.unit_2.TabIndex = 34
        Me.unit_2.Text = "[m]"
        '
        'text_h1
        '
        Me.text_h1.AutoSize = True
        Me.text_h1.Enabled = False
        Me.text_h1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.text_h1.Location = New System.Drawing.Point(243, 119)
        Me.text_h1.Name = "text_h1"
        Me.text_h1.Size = New System.Drawing.Size(21, 14)
        Me.text_h1.TabIndex = 35
        Me.text_h1.Text = "h1"
        '
        'tbxh1Value
        '
        Me.tbxh1Value.Enabled = False
        Me.tbxh1Value.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxh1Value.Location = New System.Drawing.Point(272, 117)
        Me.tbxh1Value.Name = "tbxh1Value"
        Me.tbxh1Value.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.tbxh1Value.Size = New System.Drawing.Size(39, 22)
        Me.tbxh1Value.TabIndex = 36
        Me.tbxh1Value.Text = "0.05"
        Me.tbxh1Value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'unit_3
        '
        Me.unit_3.AutoSize = True
        Me.unit_3.Enabled = False
        Me.unit_3.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.unit_3.Location = New System.Drawing.Point(316, 119)
        Me.unit_3.Name = "unit_3"
        Me.unit_3.Size = New System.Drawing.Size(24, 14)
        Me.unit_3.TabIndex = 37
        Me.unit_3.Text = "[m]"
        '
        'text_3
        '
        Me.text_3.AutoSize = True
        Me.text_3.Enabled = False
        Me.text_3.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.text_3.Location = New System.Drawing.Point(127, 119)
        Me.text_3.Name = "text_3"
        Me.text_3.Size = New System.Drawing.Size(57, 14)
        Me.text_3.TabIndex = 38
        Me.text_3.Text = "Gurthöhe"
        '
        'tbxhtotValue
        '
        Me.tbxhtotValue.AutoSize = True
        Me.tbxhtotValue.Enabled = False
        Me.tbxhtotValue.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxhtotValue.Location = New System.Drawing.Point(127, 144)
        Me.tbxhtotValue.Name = "tbxhtotValue"
        Me.tbxhtotValue.Size = New System.Drawing.Size(74, 14)
        Me.tbxhtotValue.TabIndex = 42
        Me.tbxhtotValue.Text = "Total height "
        '
        'text_htot
        '
        Me.text_htot.AutoSize = True
        Me.text_htot.Enabled = False
        Me.text_htot.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.text_htot.Location = New System.Drawing.Point(242, 144)
        Me.text_htot.Name = "text_htot"
        Me.text_htot.Size = New System.Drawing.Size(29, 14)
        Me.text_htot.TabIndex = 43
        Me.text_htot.Text = "htot"
        '
        'tbxhtot
        '
        Me.tbxhtot.Enabled = False
        Me.tbxhtot.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxhtot.Location = New System.Drawing.Point(272, 141)
        Me.tbxhtot.Name = "tbxhtot"
        Me.tbxhtot.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.tbxhtot.Size = New System.Drawing.Size(39, 22)
        Me.tbxhtot.TabIndex = 44
        Me.tbxhtot.Text = "0.3"
        Me.tbxhtot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'text_4
        '
        Me.text_4.AutoSize = True
        Me.text_4.Enabled = False
        Me.text_4.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.text_4.Location = New System.Drawing.Point(316, 147)
        Me.text_4.Name = "text_4"
        Me.text_4.Size = New System.Drawing.Size(24, 14)
        Me.text_4.TabIndex = 45
        Me.text_4.Text = "[m]"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(204, 310)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(159, 24)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 41
        Me.ProgressBar1.Visible = False
        '
        'ToolTip_BtnCAST
        '
        Me.ToolTip_BtnCAST.AutoPopDelay = 10000
        Me.ToolTip_BtnCAST.InitialDelay = 200
        Me.ToolTip_BtnCAST.ReshowDelay = 100
        '
        'ToolTip_BtnSetBack
        '
        Me.ToolTip_BtnSetBack.AutoPopDelay = 10000
        Me.ToolTip_BtnSetBack.InitialDelay = 200
        Me.ToolTip_BtnSetBack.ReshowDelay = 100
        '
        'ToolTipSAVE
        '
        Me.ToolTipSAVE.AutoPopDelay = 10000
        Me.ToolTipSAVE.InitialDelay = 200
        Me.ToolTipSAVE.ReshowDelay = 100
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnHelp)
        Me.GroupBox2.Controls.Add(Me.radioButtonSZS)
        Me.GroupBox2.Controls.Add(Me.text_1)
        Me.GroupBox2.Controls.Add(Me.text_phi)
        Me.GroupBox2.Controls.Add(Me.unit_1)
        Me.GroupBox2.Controls.Add(Me.tbxPhiValue)
        Me.GroupBox2.Controls.Add(Me.radioButtonCustom)
        Me.GroupBox2.Controls.Add(Me.text_2)
        Me.GroupBox2.Controls.Add(Me.text_4)
        Me.GroupBox2.Controls.Add(Me.tbxeValue)
        Me.GroupBox2.Controls.Add(Me.tbxhtot)
        Me.GroupBox2.Controls.Add(Me.text_e)
        Me.GroupBox2.Controls.Add(Me.text_htot)
        Me.GroupBox2.Controls.Add(Me.unit_2)
        Me.GroupBox2.Controls.Add(Me.tbxhtotValue)
        Me.GroupBox2.Controls.Add(Me.text_h1)
        Me.GroupBox2.Controls.Add(Me.tbxh1Value)
        Me.GroupBox2.Controls.Add(Me.unit_3)
        Me.GroupBox2.Controls.Add(Me.text_3)
        Me.GroupBox2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 129)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(351, 175)
        Me.GroupBox2.TabIndex = 57
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "WAB"
        '
        'btnHelp
        '
        Me.btnHelp.AutoSize = True
        Me.btnHelp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnHelp.BackColor = System.Drawing.Color.Red
        Me.btnHelp.FlatAppearance.BorderSize = 0
        Me.btnHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.Color.White
        Me.btnHelp.Location = New System.Drawing.Point(5, 74)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Padding = New System.Windows.Forms.Padding(8, 3, 8, 3)
        Me.btnHelp.Size = New System.Drawing.Size(41, 34)
        Me.btnHelp.TabIndex = 46
        Me.btnHelp.Text = "?"
        Me.btnHelp.UseVisualStyleBackColor = False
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
        Me.Panel3.Size = New System.Drawing.Size(486, 44)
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
        Me.Panel4.Size = New System.Drawing.Size(486, 79)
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
        Me.cbSprache.Items.AddRange(New Object() {"DE", "FR", "EN"})
        Me.cbSprache.Location = New System.Drawing.Point(409, 11)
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
        Me.btnSupport.TabIndex = 5
        Me.btnSupport.Text = "Support"
        Me.btnSupport.UseVisualStyleBackColor = True
        '
        'castellatedbeam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(486, 362)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.setInitSectBtn)
        Me.Controls.Add(Me.btnSTOP)
        Me.Controls.Add(Me.progress_info)
        Me.Controls.Add(Me.computation_info)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btnCastellatedBeam)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "castellatedbeam"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wabenträger Welravik AG"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.tbxPhiValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCastellatedBeam As System.Windows.Forms.Button
    Friend WithEvents radioButtonSZS As RadioButton
    Friend WithEvents RDBAxisVisible As RadioButton
    Friend WithEvents RDBAxisInvisible As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents computation_info As Label
    Friend WithEvents progress_info As Label
    Friend WithEvents btnSTOP As Button
    Friend WithEvents setInitSectBtn As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents text_1 As Label
    Friend WithEvents text_phi As Label
    Friend WithEvents unit_1 As Label
    Friend WithEvents tbxPhiValue As NumericUpDown
    Friend WithEvents radioButtonCustom As RadioButton
    Friend WithEvents text_2 As Label
    Friend WithEvents tbxeValue As TextBox
    Friend WithEvents text_e As Label
    Friend WithEvents unit_2 As Label
    Friend WithEvents text_h1 As Label
    Friend WithEvents tbxh1Value As TextBox
    Friend WithEvents unit_3 As Label
    Friend WithEvents text_3 As Label
    Friend WithEvents tbxhtotValue As Label
    Friend WithEvents text_htot As Label
    Friend WithEvents tbxhtot As TextBox
    Friend WithEvents text_4 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents ToolTip_BtnCAST As ToolTip
    Friend WithEvents ToolTip_BtnSetBack As ToolTip
    Friend WithEvents ToolTipSAVE As ToolTip
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents btnHelp As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnInfo As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents cbSprache As ComboBox
    Friend WithEvents btnSupport As Button
End Class
