Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.tpLastexport = New System.Windows.Forms.TabPage()
        Me.gbKomponenten = New System.Windows.Forms.GroupBox()
        Me.lblW = New System.Windows.Forms.Label()
        Me.lblS = New System.Windows.Forms.Label()
        Me.cbRt = New System.Windows.Forms.CheckBox()
        Me.cbRzz = New System.Windows.Forms.CheckBox()
        Me.cbRyy = New System.Windows.Forms.CheckBox()
        Me.cbRxx = New System.Windows.Forms.CheckBox()
        Me.cbRz = New System.Windows.Forms.CheckBox()
        Me.cbRy = New System.Windows.Forms.CheckBox()
        Me.cbRx = New System.Windows.Forms.CheckBox()
        Me.btnDXFexp = New System.Windows.Forms.Button()
        Me.gbElemente = New System.Windows.Forms.GroupBox()
        Me.btnAuswahl = New System.Windows.Forms.Button()
        Me.rbAuswahl = New System.Windows.Forms.RadioButton()
        Me.rbAll = New System.Windows.Forms.RadioButton()
        Me.gbUrsprung1 = New System.Windows.Forms.GroupBox()
        Me.nudExpZ = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnCoordExp = New System.Windows.Forms.Button()
        Me.nudExpX = New System.Windows.Forms.NumericUpDown()
        Me.nudExpY = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.gbStutze = New System.Windows.Forms.GroupBox()
        Me.tbZusatzPLoadCase = New System.Windows.Forms.TextBox()
        Me.tbEigengewichtPLoadCase = New System.Windows.Forms.TextBox()
        Me.cbbZusatzPoint = New System.Windows.Forms.ComboBox()
        Me.cbbEigengewichtP = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbZusatzPoint = New System.Windows.Forms.TextBox()
        Me.cbZusatzPoint = New System.Windows.Forms.CheckBox()
        Me.cbEigengewichtP = New System.Windows.Forms.CheckBox()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.gbWand = New System.Windows.Forms.GroupBox()
        Me.tbZusatzLLoadCase = New System.Windows.Forms.TextBox()
        Me.tbEigengewichtLLoadCase = New System.Windows.Forms.TextBox()
        Me.cbbZusatzLine = New System.Windows.Forms.ComboBox()
        Me.cbbEigengewichtLine = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbZusatzLine = New System.Windows.Forms.TextBox()
        Me.cbZusatzLine = New System.Windows.Forms.CheckBox()
        Me.cbEigengewichtLine = New System.Windows.Forms.CheckBox()
        Me.gbLastKombination = New System.Windows.Forms.GroupBox()
        Me.btnKeine = New System.Windows.Forms.Button()
        Me.btnAlle = New System.Windows.Forms.Button()
        Me.rbNachLastkomb = New System.Windows.Forms.RadioButton()
        Me.tvLoadCases = New System.Windows.Forms.TreeView()
        Me.rbNachLastfall = New System.Windows.Forms.RadioButton()
        Me.rbAutoKomb = New System.Windows.Forms.RadioButton()
        Me.tpLastimport = New System.Windows.Forms.TabPage()
        Me.btnDXFimp = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.gbLoadDistr = New System.Windows.Forms.GroupBox()
        Me.pbVerteilung = New System.Windows.Forms.PictureBox()
        Me.gbWandsegment = New System.Windows.Forms.GroupBox()
        Me.tbUserDef = New System.Windows.Forms.TextBox()
        Me.rbUserDef = New System.Windows.Forms.RadioButton()
        Me.rbMeshSize = New System.Windows.Forms.RadioButton()
        Me.rbTotalLenght = New System.Windows.Forms.RadioButton()
        Me.gbKonstant = New System.Windows.Forms.GroupBox()
        Me.rbPosNeg = New System.Windows.Forms.RadioButton()
        Me.rbTotal = New System.Windows.Forms.RadioButton()
        Me.rbDurchschnitt = New System.Windows.Forms.RadioButton()
        Me.rbDetailed = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gbLastfallZuw = New System.Windows.Forms.GroupBox()
        Me.dgLoads = New System.Windows.Forms.DataGridView()
        Me.clImport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clLoadCase = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.clLoadgroup = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.clNewName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbDateiImport = New System.Windows.Forms.GroupBox()
        Me.tbFileNameImport = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblImportFile = New System.Windows.Forms.Label()
        Me.gbUrsprung = New System.Windows.Forms.GroupBox()
        Me.btnCoordImp = New System.Windows.Forms.Button()
        Me.nudImpZ = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nudImpX = New System.Windows.Forms.NumericUpDown()
        Me.nudImpY = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSupport = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.lblMeldung = New System.Windows.Forms.Label()
        Me.tcMain.SuspendLayout()
        Me.tpLastexport.SuspendLayout()
        Me.gbKomponenten.SuspendLayout()
        Me.gbElemente.SuspendLayout()
        Me.gbUrsprung1.SuspendLayout()
        CType(Me.nudExpZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudExpX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudExpY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbStutze.SuspendLayout()
        Me.gbWand.SuspendLayout()
        Me.gbLastKombination.SuspendLayout()
        Me.tpLastimport.SuspendLayout()
        Me.gbLoadDistr.SuspendLayout()
        CType(Me.pbVerteilung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbWandsegment.SuspendLayout()
        Me.gbKonstant.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbLastfallZuw.SuspendLayout()
        CType(Me.dgLoads, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDateiImport.SuspendLayout()
        Me.gbUrsprung.SuspendLayout()
        CType(Me.nudImpZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudImpX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudImpY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.tpLastexport)
        Me.tcMain.Controls.Add(Me.tpLastimport)
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMain.Font = New System.Drawing.Font("Roboto", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tcMain.HotTrack = True
        Me.tcMain.ItemSize = New System.Drawing.Size(160, 44)
        Me.tcMain.Location = New System.Drawing.Point(0, 123)
        Me.tcMain.Margin = New System.Windows.Forms.Padding(0)
        Me.tcMain.Multiline = True
        Me.tcMain.Name = "tcMain"
        Me.tcMain.Padding = New System.Drawing.Point(0, 0)
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(520, 570)
        Me.tcMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tcMain.TabIndex = 2
        '
        'tpLastexport
        '
        Me.tpLastexport.BackColor = System.Drawing.Color.White
        Me.tpLastexport.Controls.Add(Me.lblMeldung)
        Me.tpLastexport.Controls.Add(Me.gbKomponenten)
        Me.tpLastexport.Controls.Add(Me.btnDXFexp)
        Me.tpLastexport.Controls.Add(Me.gbElemente)
        Me.tpLastexport.Controls.Add(Me.gbUrsprung1)
        Me.tpLastexport.Controls.Add(Me.gbStutze)
        Me.tpLastexport.Controls.Add(Me.btnExport)
        Me.tpLastexport.Controls.Add(Me.gbWand)
        Me.tpLastexport.Controls.Add(Me.gbLastKombination)
        Me.tpLastexport.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tpLastexport.ImageIndex = 0
        Me.tpLastexport.Location = New System.Drawing.Point(4, 48)
        Me.tpLastexport.Name = "tpLastexport"
        Me.tpLastexport.Size = New System.Drawing.Size(512, 518)
        Me.tpLastexport.TabIndex = 0
        Me.tpLastexport.Text = "Lastübergabe"
        '
        'gbKomponenten
        '
        Me.gbKomponenten.Controls.Add(Me.lblW)
        Me.gbKomponenten.Controls.Add(Me.lblS)
        Me.gbKomponenten.Controls.Add(Me.cbRt)
        Me.gbKomponenten.Controls.Add(Me.cbRzz)
        Me.gbKomponenten.Controls.Add(Me.cbRyy)
        Me.gbKomponenten.Controls.Add(Me.cbRxx)
        Me.gbKomponenten.Controls.Add(Me.cbRz)
        Me.gbKomponenten.Controls.Add(Me.cbRy)
        Me.gbKomponenten.Controls.Add(Me.cbRx)
        Me.gbKomponenten.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbKomponenten.Location = New System.Drawing.Point(7, 360)
        Me.gbKomponenten.Name = "gbKomponenten"
        Me.gbKomponenten.Size = New System.Drawing.Size(252, 104)
        Me.gbKomponenten.TabIndex = 11
        Me.gbKomponenten.TabStop = False
        Me.gbKomponenten.Text = "Komponenten"
        '
        'lblW
        '
        Me.lblW.AutoSize = True
        Me.lblW.Font = New System.Drawing.Font("Roboto", 7.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lblW.Location = New System.Drawing.Point(137, 38)
        Me.lblW.Name = "lblW"
        Me.lblW.Size = New System.Drawing.Size(37, 13)
        Me.lblW.TabIndex = 10
        Me.lblW.Text = "Wände"
        Me.lblW.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblS
        '
        Me.lblS.AutoSize = True
        Me.lblS.Font = New System.Drawing.Font("Roboto", 7.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lblS.Location = New System.Drawing.Point(73, 85)
        Me.lblS.Name = "lblS"
        Me.lblS.Size = New System.Drawing.Size(39, 13)
        Me.lblS.TabIndex = 9
        Me.lblS.Text = "Stützen"
        Me.lblS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cbRt
        '
        Me.cbRt.AutoSize = True
        Me.cbRt.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbRt.Location = New System.Drawing.Point(140, 17)
        Me.cbRt.Name = "cbRt"
        Me.cbRt.Size = New System.Drawing.Size(37, 18)
        Me.cbRt.TabIndex = 6
        Me.cbRt.Text = "Rt"
        Me.cbRt.UseVisualStyleBackColor = True
        '
        'cbRzz
        '
        Me.cbRzz.AutoSize = True
        Me.cbRzz.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbRzz.Location = New System.Drawing.Point(76, 64)
        Me.cbRzz.Name = "cbRzz"
        Me.cbRzz.Size = New System.Drawing.Size(45, 18)
        Me.cbRzz.TabIndex = 5
        Me.cbRzz.Text = "Rzz"
        Me.cbRzz.UseVisualStyleBackColor = True
        '
        'cbRyy
        '
        Me.cbRyy.AutoSize = True
        Me.cbRyy.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbRyy.Location = New System.Drawing.Point(76, 41)
        Me.cbRyy.Name = "cbRyy"
        Me.cbRyy.Size = New System.Drawing.Size(45, 18)
        Me.cbRyy.TabIndex = 4
        Me.cbRyy.Text = "Ryy"
        Me.cbRyy.UseVisualStyleBackColor = True
        '
        'cbRxx
        '
        Me.cbRxx.AutoSize = True
        Me.cbRxx.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbRxx.Location = New System.Drawing.Point(76, 17)
        Me.cbRxx.Name = "cbRxx"
        Me.cbRxx.Size = New System.Drawing.Size(45, 18)
        Me.cbRxx.TabIndex = 3
        Me.cbRxx.Text = "Rxx"
        Me.cbRxx.UseVisualStyleBackColor = True
        '
        'cbRz
        '
        Me.cbRz.AutoSize = True
        Me.cbRz.Checked = True
        Me.cbRz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbRz.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbRz.Location = New System.Drawing.Point(6, 64)
        Me.cbRz.Name = "cbRz"
        Me.cbRz.Size = New System.Drawing.Size(39, 18)
        Me.cbRz.TabIndex = 2
        Me.cbRz.Text = "Rz"
        Me.cbRz.UseVisualStyleBackColor = True
        '
        'cbRy
        '
        Me.cbRy.AutoSize = True
        Me.cbRy.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbRy.Location = New System.Drawing.Point(6, 41)
        Me.cbRy.Name = "cbRy"
        Me.cbRy.Size = New System.Drawing.Size(39, 18)
        Me.cbRy.TabIndex = 1
        Me.cbRy.Text = "Ry"
        Me.cbRy.UseVisualStyleBackColor = True
        '
        'cbRx
        '
        Me.cbRx.AutoSize = True
        Me.cbRx.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbRx.Location = New System.Drawing.Point(7, 17)
        Me.cbRx.Name = "cbRx"
        Me.cbRx.Size = New System.Drawing.Size(39, 18)
        Me.cbRx.TabIndex = 0
        Me.cbRx.Text = "Rx"
        Me.cbRx.UseVisualStyleBackColor = True
        '
        'btnDXFexp
        '
        Me.btnDXFexp.BackColor = System.Drawing.Color.Red
        Me.btnDXFexp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDXFexp.FlatAppearance.BorderSize = 0
        Me.btnDXFexp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnDXFexp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnDXFexp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDXFexp.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnDXFexp.ForeColor = System.Drawing.Color.White
        Me.btnDXFexp.Location = New System.Drawing.Point(160, 470)
        Me.btnDXFexp.Name = "btnDXFexp"
        Me.btnDXFexp.Size = New System.Drawing.Size(176, 38)
        Me.btnDXFexp.TabIndex = 10
        Me.btnDXFexp.Text = "Hilfs-DXF Exportieren"
        Me.btnDXFexp.UseVisualStyleBackColor = False
        '
        'gbElemente
        '
        Me.gbElemente.Controls.Add(Me.btnAuswahl)
        Me.gbElemente.Controls.Add(Me.rbAuswahl)
        Me.gbElemente.Controls.Add(Me.rbAll)
        Me.gbElemente.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbElemente.Location = New System.Drawing.Point(265, 360)
        Me.gbElemente.Name = "gbElemente"
        Me.gbElemente.Size = New System.Drawing.Size(239, 104)
        Me.gbElemente.TabIndex = 9
        Me.gbElemente.TabStop = False
        Me.gbElemente.Text = "Elemente"
        '
        'btnAuswahl
        '
        Me.btnAuswahl.BackColor = System.Drawing.Color.Red
        Me.btnAuswahl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAuswahl.FlatAppearance.BorderSize = 0
        Me.btnAuswahl.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnAuswahl.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnAuswahl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAuswahl.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnAuswahl.ForeColor = System.Drawing.Color.White
        Me.btnAuswahl.Location = New System.Drawing.Point(129, 55)
        Me.btnAuswahl.Name = "btnAuswahl"
        Me.btnAuswahl.Size = New System.Drawing.Size(97, 32)
        Me.btnAuswahl.TabIndex = 8
        Me.btnAuswahl.Text = "Auswahl"
        Me.btnAuswahl.UseVisualStyleBackColor = False
        Me.btnAuswahl.Visible = False
        '
        'rbAuswahl
        '
        Me.rbAuswahl.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbAuswahl.Location = New System.Drawing.Point(7, 55)
        Me.rbAuswahl.Name = "rbAuswahl"
        Me.rbAuswahl.Size = New System.Drawing.Size(120, 32)
        Me.rbAuswahl.TabIndex = 1
        Me.rbAuswahl.Text = "Nur ausgewählte"
        Me.rbAuswahl.UseVisualStyleBackColor = True
        '
        'rbAll
        '
        Me.rbAll.Checked = True
        Me.rbAll.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbAll.Location = New System.Drawing.Point(7, 23)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(97, 32)
        Me.rbAll.TabIndex = 0
        Me.rbAll.TabStop = True
        Me.rbAll.Text = "Alle Elemente"
        Me.rbAll.UseVisualStyleBackColor = True
        '
        'gbUrsprung1
        '
        Me.gbUrsprung1.Controls.Add(Me.nudExpZ)
        Me.gbUrsprung1.Controls.Add(Me.Label1)
        Me.gbUrsprung1.Controls.Add(Me.btnCoordExp)
        Me.gbUrsprung1.Controls.Add(Me.nudExpX)
        Me.gbUrsprung1.Controls.Add(Me.nudExpY)
        Me.gbUrsprung1.Controls.Add(Me.Label5)
        Me.gbUrsprung1.Controls.Add(Me.Label6)
        Me.gbUrsprung1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbUrsprung1.Location = New System.Drawing.Point(359, 7)
        Me.gbUrsprung1.Name = "gbUrsprung1"
        Me.gbUrsprung1.Size = New System.Drawing.Size(145, 172)
        Me.gbUrsprung1.TabIndex = 8
        Me.gbUrsprung1.TabStop = False
        Me.gbUrsprung1.Text = "Ursprung"
        '
        'nudExpZ
        '
        Me.nudExpZ.DecimalPlaces = 2
        Me.nudExpZ.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.nudExpZ.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudExpZ.Location = New System.Drawing.Point(64, 85)
        Me.nudExpZ.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudExpZ.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.nudExpZ.Name = "nudExpZ"
        Me.nudExpZ.Size = New System.Drawing.Size(53, 22)
        Me.nudExpZ.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(14, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 20)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Z [m]"
        '
        'btnCoordExp
        '
        Me.btnCoordExp.BackColor = System.Drawing.Color.Red
        Me.btnCoordExp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCoordExp.FlatAppearance.BorderSize = 0
        Me.btnCoordExp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnCoordExp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnCoordExp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCoordExp.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCoordExp.ForeColor = System.Drawing.Color.White
        Me.btnCoordExp.Location = New System.Drawing.Point(6, 122)
        Me.btnCoordExp.Name = "btnCoordExp"
        Me.btnCoordExp.Size = New System.Drawing.Size(124, 38)
        Me.btnCoordExp.TabIndex = 7
        Me.btnCoordExp.Text = "Übernehmen »"
        Me.btnCoordExp.UseVisualStyleBackColor = False
        '
        'nudExpX
        '
        Me.nudExpX.DecimalPlaces = 2
        Me.nudExpX.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.nudExpX.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudExpX.Location = New System.Drawing.Point(64, 29)
        Me.nudExpX.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudExpX.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.nudExpX.Name = "nudExpX"
        Me.nudExpX.Size = New System.Drawing.Size(53, 22)
        Me.nudExpX.TabIndex = 0
        '
        'nudExpY
        '
        Me.nudExpY.DecimalPlaces = 2
        Me.nudExpY.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.nudExpY.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudExpY.Location = New System.Drawing.Point(64, 58)
        Me.nudExpY.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudExpY.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.nudExpY.Name = "nudExpY"
        Me.nudExpY.Size = New System.Drawing.Size(53, 22)
        Me.nudExpY.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label5.Location = New System.Drawing.Point(14, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 19)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "X [m]"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label6.Location = New System.Drawing.Point(14, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 20)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Y [m]"
        '
        'gbStutze
        '
        Me.gbStutze.Controls.Add(Me.tbZusatzPLoadCase)
        Me.gbStutze.Controls.Add(Me.tbEigengewichtPLoadCase)
        Me.gbStutze.Controls.Add(Me.cbbZusatzPoint)
        Me.gbStutze.Controls.Add(Me.cbbEigengewichtP)
        Me.gbStutze.Controls.Add(Me.Label7)
        Me.gbStutze.Controls.Add(Me.tbZusatzPoint)
        Me.gbStutze.Controls.Add(Me.cbZusatzPoint)
        Me.gbStutze.Controls.Add(Me.cbEigengewichtP)
        Me.gbStutze.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbStutze.Location = New System.Drawing.Point(265, 185)
        Me.gbStutze.Name = "gbStutze"
        Me.gbStutze.Size = New System.Drawing.Size(239, 169)
        Me.gbStutze.TabIndex = 7
        Me.gbStutze.TabStop = False
        Me.gbStutze.Text = "Stützen"
        '
        'tbZusatzPLoadCase
        '
        Me.tbZusatzPLoadCase.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tbZusatzPLoadCase.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbZusatzPLoadCase.Location = New System.Drawing.Point(127, 135)
        Me.tbZusatzPLoadCase.Name = "tbZusatzPLoadCase"
        Me.tbZusatzPLoadCase.Size = New System.Drawing.Size(97, 22)
        Me.tbZusatzPLoadCase.TabIndex = 10
        Me.tbZusatzPLoadCase.Visible = False
        '
        'tbEigengewichtPLoadCase
        '
        Me.tbEigengewichtPLoadCase.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tbEigengewichtPLoadCase.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbEigengewichtPLoadCase.Location = New System.Drawing.Point(127, 60)
        Me.tbEigengewichtPLoadCase.Name = "tbEigengewichtPLoadCase"
        Me.tbEigengewichtPLoadCase.Size = New System.Drawing.Size(97, 22)
        Me.tbEigengewichtPLoadCase.TabIndex = 9
        Me.tbEigengewichtPLoadCase.Visible = False
        '
        'cbbZusatzPoint
        '
        Me.cbbZusatzPoint.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbbZusatzPoint.FormattingEnabled = True
        Me.cbbZusatzPoint.Location = New System.Drawing.Point(7, 135)
        Me.cbbZusatzPoint.Name = "cbbZusatzPoint"
        Me.cbbZusatzPoint.Size = New System.Drawing.Size(114, 22)
        Me.cbbZusatzPoint.TabIndex = 8
        Me.cbbZusatzPoint.Visible = False
        '
        'cbbEigengewichtP
        '
        Me.cbbEigengewichtP.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbbEigengewichtP.FormattingEnabled = True
        Me.cbbEigengewichtP.Location = New System.Drawing.Point(7, 60)
        Me.cbbEigengewichtP.Name = "cbbEigengewichtP"
        Me.cbbEigengewichtP.Size = New System.Drawing.Size(114, 22)
        Me.cbbEigengewichtP.TabIndex = 7
        Me.cbbEigengewichtP.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label7.Location = New System.Drawing.Point(187, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 14)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "[kN]"
        '
        'tbZusatzPoint
        '
        Me.tbZusatzPoint.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbZusatzPoint.Location = New System.Drawing.Point(127, 93)
        Me.tbZusatzPoint.Name = "tbZusatzPoint"
        Me.tbZusatzPoint.Size = New System.Drawing.Size(54, 22)
        Me.tbZusatzPoint.TabIndex = 2
        '
        'cbZusatzPoint
        '
        Me.cbZusatzPoint.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbZusatzPoint.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbZusatzPoint.Location = New System.Drawing.Point(7, 95)
        Me.cbZusatzPoint.Name = "cbZusatzPoint"
        Me.cbZusatzPoint.Size = New System.Drawing.Size(120, 33)
        Me.cbZusatzPoint.TabIndex = 1
        Me.cbZusatzPoint.Text = "Zusatz für Aufbau"
        Me.cbZusatzPoint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbZusatzPoint.UseVisualStyleBackColor = True
        '
        'cbEigengewichtP
        '
        Me.cbEigengewichtP.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbEigengewichtP.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbEigengewichtP.Location = New System.Drawing.Point(7, 21)
        Me.cbEigengewichtP.Name = "cbEigengewichtP"
        Me.cbEigengewichtP.Size = New System.Drawing.Size(220, 33)
        Me.cbEigengewichtP.TabIndex = 0
        Me.cbEigengewichtP.Text = "Eigengewicht automatisch berechnen"
        Me.cbEigengewichtP.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbEigengewichtP.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.Color.Red
        Me.btnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExport.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnExport.FlatAppearance.BorderSize = 0
        Me.btnExport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExport.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnExport.ForeColor = System.Drawing.Color.White
        Me.btnExport.Location = New System.Drawing.Point(342, 470)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(162, 38)
        Me.btnExport.TabIndex = 4
        Me.btnExport.Text = "Lasten exportieren"
        Me.btnExport.UseVisualStyleBackColor = False
        '
        'gbWand
        '
        Me.gbWand.Controls.Add(Me.tbZusatzLLoadCase)
        Me.gbWand.Controls.Add(Me.tbEigengewichtLLoadCase)
        Me.gbWand.Controls.Add(Me.cbbZusatzLine)
        Me.gbWand.Controls.Add(Me.cbbEigengewichtLine)
        Me.gbWand.Controls.Add(Me.Label8)
        Me.gbWand.Controls.Add(Me.tbZusatzLine)
        Me.gbWand.Controls.Add(Me.cbZusatzLine)
        Me.gbWand.Controls.Add(Me.cbEigengewichtLine)
        Me.gbWand.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbWand.Location = New System.Drawing.Point(7, 185)
        Me.gbWand.Name = "gbWand"
        Me.gbWand.Size = New System.Drawing.Size(252, 169)
        Me.gbWand.TabIndex = 3
        Me.gbWand.TabStop = False
        Me.gbWand.Text = "Wände"
        '
        'tbZusatzLLoadCase
        '
        Me.tbZusatzLLoadCase.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tbZusatzLLoadCase.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbZusatzLLoadCase.Location = New System.Drawing.Point(140, 134)
        Me.tbZusatzLLoadCase.Name = "tbZusatzLLoadCase"
        Me.tbZusatzLLoadCase.Size = New System.Drawing.Size(97, 22)
        Me.tbZusatzLLoadCase.TabIndex = 8
        Me.tbZusatzLLoadCase.Visible = False
        '
        'tbEigengewichtLLoadCase
        '
        Me.tbEigengewichtLLoadCase.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tbEigengewichtLLoadCase.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbEigengewichtLLoadCase.Location = New System.Drawing.Point(140, 60)
        Me.tbEigengewichtLLoadCase.Name = "tbEigengewichtLLoadCase"
        Me.tbEigengewichtLLoadCase.Size = New System.Drawing.Size(97, 22)
        Me.tbEigengewichtLLoadCase.TabIndex = 7
        Me.tbEigengewichtLLoadCase.Visible = False
        '
        'cbbZusatzLine
        '
        Me.cbbZusatzLine.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbbZusatzLine.FormattingEnabled = True
        Me.cbbZusatzLine.Location = New System.Drawing.Point(7, 134)
        Me.cbbZusatzLine.Name = "cbbZusatzLine"
        Me.cbbZusatzLine.Size = New System.Drawing.Size(128, 22)
        Me.cbbZusatzLine.TabIndex = 6
        Me.cbbZusatzLine.Visible = False
        '
        'cbbEigengewichtLine
        '
        Me.cbbEigengewichtLine.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbbEigengewichtLine.FormattingEnabled = True
        Me.cbbEigengewichtLine.Location = New System.Drawing.Point(7, 60)
        Me.cbbEigengewichtLine.Name = "cbbEigengewichtLine"
        Me.cbbEigengewichtLine.Size = New System.Drawing.Size(127, 22)
        Me.cbbEigengewichtLine.TabIndex = 5
        Me.cbbEigengewichtLine.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label8.Location = New System.Drawing.Point(200, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 14)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "[kN/m]"
        '
        'tbZusatzLine
        '
        Me.tbZusatzLine.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbZusatzLine.Location = New System.Drawing.Point(140, 93)
        Me.tbZusatzLine.Name = "tbZusatzLine"
        Me.tbZusatzLine.Size = New System.Drawing.Size(54, 22)
        Me.tbZusatzLine.TabIndex = 2
        '
        'cbZusatzLine
        '
        Me.cbZusatzLine.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbZusatzLine.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbZusatzLine.Location = New System.Drawing.Point(7, 95)
        Me.cbZusatzLine.Name = "cbZusatzLine"
        Me.cbZusatzLine.Size = New System.Drawing.Size(114, 33)
        Me.cbZusatzLine.TabIndex = 1
        Me.cbZusatzLine.Text = "Zusatz für Aufbau"
        Me.cbZusatzLine.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbZusatzLine.UseVisualStyleBackColor = True
        '
        'cbEigengewichtLine
        '
        Me.cbEigengewichtLine.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbEigengewichtLine.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbEigengewichtLine.Location = New System.Drawing.Point(7, 21)
        Me.cbEigengewichtLine.Name = "cbEigengewichtLine"
        Me.cbEigengewichtLine.Size = New System.Drawing.Size(220, 33)
        Me.cbEigengewichtLine.TabIndex = 0
        Me.cbEigengewichtLine.Text = "Eigengewicht automatisch berechnen"
        Me.cbEigengewichtLine.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbEigengewichtLine.UseVisualStyleBackColor = True
        '
        'gbLastKombination
        '
        Me.gbLastKombination.BackColor = System.Drawing.Color.White
        Me.gbLastKombination.Controls.Add(Me.btnKeine)
        Me.gbLastKombination.Controls.Add(Me.btnAlle)
        Me.gbLastKombination.Controls.Add(Me.rbNachLastkomb)
        Me.gbLastKombination.Controls.Add(Me.tvLoadCases)
        Me.gbLastKombination.Controls.Add(Me.rbNachLastfall)
        Me.gbLastKombination.Controls.Add(Me.rbAutoKomb)
        Me.gbLastKombination.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbLastKombination.Location = New System.Drawing.Point(7, 7)
        Me.gbLastKombination.Name = "gbLastKombination"
        Me.gbLastKombination.Size = New System.Drawing.Size(346, 172)
        Me.gbLastKombination.TabIndex = 2
        Me.gbLastKombination.TabStop = False
        Me.gbLastKombination.Text = "Belastung"
        '
        'btnKeine
        '
        Me.btnKeine.BackColor = System.Drawing.Color.Red
        Me.btnKeine.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnKeine.FlatAppearance.BorderSize = 0
        Me.btnKeine.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnKeine.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnKeine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKeine.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnKeine.ForeColor = System.Drawing.Color.White
        Me.btnKeine.Location = New System.Drawing.Point(251, 122)
        Me.btnKeine.Name = "btnKeine"
        Me.btnKeine.Size = New System.Drawing.Size(85, 38)
        Me.btnKeine.TabIndex = 5
        Me.btnKeine.Text = "Keine"
        Me.btnKeine.UseVisualStyleBackColor = False
        '
        'btnAlle
        '
        Me.btnAlle.BackColor = System.Drawing.Color.Red
        Me.btnAlle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAlle.FlatAppearance.BorderSize = 0
        Me.btnAlle.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnAlle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnAlle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAlle.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnAlle.ForeColor = System.Drawing.Color.White
        Me.btnAlle.Location = New System.Drawing.Point(161, 122)
        Me.btnAlle.Name = "btnAlle"
        Me.btnAlle.Size = New System.Drawing.Size(85, 38)
        Me.btnAlle.TabIndex = 4
        Me.btnAlle.Text = "Alle"
        Me.btnAlle.UseVisualStyleBackColor = False
        '
        'rbNachLastkomb
        '
        Me.rbNachLastkomb.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbNachLastkomb.Location = New System.Drawing.Point(6, 59)
        Me.rbNachLastkomb.Name = "rbNachLastkomb"
        Me.rbNachLastkomb.Size = New System.Drawing.Size(149, 40)
        Me.rbNachLastkomb.TabIndex = 3
        Me.rbNachLastkomb.Text = "Nach Lastkombination"
        Me.rbNachLastkomb.UseVisualStyleBackColor = True
        '
        'tvLoadCases
        '
        Me.tvLoadCases.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvLoadCases.CheckBoxes = True
        Me.tvLoadCases.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tvLoadCases.Location = New System.Drawing.Point(161, 21)
        Me.tvLoadCases.Name = "tvLoadCases"
        Me.tvLoadCases.Size = New System.Drawing.Size(175, 95)
        Me.tvLoadCases.TabIndex = 2
        '
        'rbNachLastfall
        '
        Me.rbNachLastfall.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbNachLastfall.Location = New System.Drawing.Point(6, 21)
        Me.rbNachLastfall.Name = "rbNachLastfall"
        Me.rbNachLastfall.Size = New System.Drawing.Size(149, 32)
        Me.rbNachLastfall.TabIndex = 0
        Me.rbNachLastfall.Text = "Nach Lastfall "
        Me.rbNachLastfall.UseVisualStyleBackColor = True
        '
        'rbAutoKomb
        '
        Me.rbAutoKomb.Enabled = False
        Me.rbAutoKomb.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbAutoKomb.Location = New System.Drawing.Point(6, 105)
        Me.rbAutoKomb.Name = "rbAutoKomb"
        Me.rbAutoKomb.Size = New System.Drawing.Size(149, 32)
        Me.rbAutoKomb.TabIndex = 1
        Me.rbAutoKomb.Text = "Automatische Kombination"
        Me.rbAutoKomb.UseVisualStyleBackColor = True
        '
        'tpLastimport
        '
        Me.tpLastimport.BackColor = System.Drawing.Color.White
        Me.tpLastimport.Controls.Add(Me.btnDXFimp)
        Me.tpLastimport.Controls.Add(Me.btnOK)
        Me.tpLastimport.Controls.Add(Me.btnCancel)
        Me.tpLastimport.Controls.Add(Me.btnImport)
        Me.tpLastimport.Controls.Add(Me.gbLoadDistr)
        Me.tpLastimport.Controls.Add(Me.Panel1)
        Me.tpLastimport.Controls.Add(Me.gbDateiImport)
        Me.tpLastimport.Controls.Add(Me.gbUrsprung)
        Me.tpLastimport.ImageIndex = 0
        Me.tpLastimport.Location = New System.Drawing.Point(4, 48)
        Me.tpLastimport.Name = "tpLastimport"
        Me.tpLastimport.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLastimport.Size = New System.Drawing.Size(512, 518)
        Me.tpLastimport.TabIndex = 1
        Me.tpLastimport.Text = "Lastübernahme"
        '
        'btnDXFimp
        '
        Me.btnDXFimp.BackColor = System.Drawing.Color.Red
        Me.btnDXFimp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDXFimp.FlatAppearance.BorderSize = 0
        Me.btnDXFimp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnDXFimp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnDXFimp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDXFimp.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnDXFimp.ForeColor = System.Drawing.Color.White
        Me.btnDXFimp.Location = New System.Drawing.Point(6, 470)
        Me.btnDXFimp.Name = "btnDXFimp"
        Me.btnDXFimp.Size = New System.Drawing.Size(164, 38)
        Me.btnDXFimp.TabIndex = 19
        Me.btnDXFimp.Text = "Hilfs-DXF importieren"
        Me.btnDXFimp.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Red
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatAppearance.BorderSize = 0
        Me.btnOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Location = New System.Drawing.Point(335, 470)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(162, 38)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "Lasten importieren"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Red
        Me.btnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCancel.FlatAppearance.BorderSize = 0
        Me.btnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(176, 470)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(153, 38)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Abbrechen"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnImport
        '
        Me.btnImport.BackColor = System.Drawing.Color.Red
        Me.btnImport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnImport.FlatAppearance.BorderSize = 0
        Me.btnImport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnImport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnImport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImport.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnImport.ForeColor = System.Drawing.Color.White
        Me.btnImport.Location = New System.Drawing.Point(0, 457)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(21, 10)
        Me.btnImport.TabIndex = 18
        Me.btnImport.Text = "Lastfälle laden"
        Me.btnImport.UseVisualStyleBackColor = False
        Me.btnImport.Visible = False
        '
        'gbLoadDistr
        '
        Me.gbLoadDistr.Controls.Add(Me.pbVerteilung)
        Me.gbLoadDistr.Controls.Add(Me.gbWandsegment)
        Me.gbLoadDistr.Controls.Add(Me.gbKonstant)
        Me.gbLoadDistr.Controls.Add(Me.rbDurchschnitt)
        Me.gbLoadDistr.Controls.Add(Me.rbDetailed)
        Me.gbLoadDistr.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbLoadDistr.Location = New System.Drawing.Point(148, 6)
        Me.gbLoadDistr.Name = "gbLoadDistr"
        Me.gbLoadDistr.Size = New System.Drawing.Size(349, 172)
        Me.gbLoadDistr.TabIndex = 13
        Me.gbLoadDistr.TabStop = False
        Me.gbLoadDistr.Text = "Lastverteilung"
        '
        'pbVerteilung
        '
        Me.pbVerteilung.BackColor = System.Drawing.Color.White
        Me.pbVerteilung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbVerteilung.Image = My.Resources.Resources.TELTEREL_exakt
        Me.pbVerteilung.Location = New System.Drawing.Point(8, 111)
        Me.pbVerteilung.Name = "pbVerteilung"
        Me.pbVerteilung.Size = New System.Drawing.Size(142, 55)
        Me.pbVerteilung.TabIndex = 4
        Me.pbVerteilung.TabStop = False
        '
        'gbWandsegment
        '
        Me.gbWandsegment.Controls.Add(Me.tbUserDef)
        Me.gbWandsegment.Controls.Add(Me.rbUserDef)
        Me.gbWandsegment.Controls.Add(Me.rbMeshSize)
        Me.gbWandsegment.Controls.Add(Me.rbTotalLenght)
        Me.gbWandsegment.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbWandsegment.Location = New System.Drawing.Point(156, 14)
        Me.gbWandsegment.Name = "gbWandsegment"
        Me.gbWandsegment.Size = New System.Drawing.Size(187, 87)
        Me.gbWandsegment.TabIndex = 3
        Me.gbWandsegment.TabStop = False
        Me.gbWandsegment.Text = "Wandsegment"
        Me.gbWandsegment.Visible = False
        '
        'tbUserDef
        '
        Me.tbUserDef.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbUserDef.Location = New System.Drawing.Point(129, 59)
        Me.tbUserDef.Name = "tbUserDef"
        Me.tbUserDef.Size = New System.Drawing.Size(48, 22)
        Me.tbUserDef.TabIndex = 3
        Me.tbUserDef.Visible = False
        '
        'rbUserDef
        '
        Me.rbUserDef.AutoSize = True
        Me.rbUserDef.Enabled = False
        Me.rbUserDef.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbUserDef.Location = New System.Drawing.Point(7, 60)
        Me.rbUserDef.Name = "rbUserDef"
        Me.rbUserDef.Size = New System.Drawing.Size(116, 18)
        Me.rbUserDef.TabIndex = 2
        Me.rbUserDef.Text = "Benutzerdefiniert"
        Me.rbUserDef.UseVisualStyleBackColor = True
        '
        'rbMeshSize
        '
        Me.rbMeshSize.AutoSize = True
        Me.rbMeshSize.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbMeshSize.Location = New System.Drawing.Point(7, 39)
        Me.rbMeshSize.Name = "rbMeshSize"
        Me.rbMeshSize.Size = New System.Drawing.Size(86, 18)
        Me.rbMeshSize.TabIndex = 1
        Me.rbMeshSize.Text = "Netzgrösse"
        Me.rbMeshSize.UseVisualStyleBackColor = True
        '
        'rbTotalLenght
        '
        Me.rbTotalLenght.AutoSize = True
        Me.rbTotalLenght.Checked = True
        Me.rbTotalLenght.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbTotalLenght.Location = New System.Drawing.Point(7, 17)
        Me.rbTotalLenght.Name = "rbTotalLenght"
        Me.rbTotalLenght.Size = New System.Drawing.Size(95, 18)
        Me.rbTotalLenght.TabIndex = 0
        Me.rbTotalLenght.TabStop = True
        Me.rbTotalLenght.Text = "Ganze Länge"
        Me.rbTotalLenght.UseVisualStyleBackColor = True
        '
        'gbKonstant
        '
        Me.gbKonstant.Controls.Add(Me.rbPosNeg)
        Me.gbKonstant.Controls.Add(Me.rbTotal)
        Me.gbKonstant.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbKonstant.Location = New System.Drawing.Point(156, 103)
        Me.gbKonstant.Name = "gbKonstant"
        Me.gbKonstant.Size = New System.Drawing.Size(187, 63)
        Me.gbKonstant.TabIndex = 2
        Me.gbKonstant.TabStop = False
        Me.gbKonstant.Visible = False
        '
        'rbPosNeg
        '
        Me.rbPosNeg.AutoSize = True
        Me.rbPosNeg.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbPosNeg.Location = New System.Drawing.Point(6, 38)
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
        Me.rbTotal.Location = New System.Drawing.Point(7, 14)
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
        Me.rbDurchschnitt.Location = New System.Drawing.Point(8, 57)
        Me.rbDurchschnitt.Name = "rbDurchschnitt"
        Me.rbDurchschnitt.Size = New System.Drawing.Size(142, 18)
        Me.rbDurchschnitt.TabIndex = 1
        Me.rbDurchschnitt.Text = "Konstante Verteilung"
        Me.rbDurchschnitt.UseVisualStyleBackColor = True
        '
        'rbDetailed
        '
        Me.rbDetailed.Checked = True
        Me.rbDetailed.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbDetailed.Location = New System.Drawing.Point(8, 33)
        Me.rbDetailed.Name = "rbDetailed"
        Me.rbDetailed.Size = New System.Drawing.Size(142, 18)
        Me.rbDetailed.TabIndex = 0
        Me.rbDetailed.TabStop = True
        Me.rbDetailed.Text = "Genaue Verteilung"
        Me.rbDetailed.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AllowDrop = True
        Me.Panel1.Controls.Add(Me.gbLastfallZuw)
        Me.Panel1.Location = New System.Drawing.Point(0, 248)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(504, 203)
        Me.Panel1.TabIndex = 8
        Me.Panel1.Visible = False
        '
        'gbLastfallZuw
        '
        Me.gbLastfallZuw.Controls.Add(Me.dgLoads)
        Me.gbLastfallZuw.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbLastfallZuw.Location = New System.Drawing.Point(6, 3)
        Me.gbLastfallZuw.Name = "gbLastfallZuw"
        Me.gbLastfallZuw.Size = New System.Drawing.Size(491, 192)
        Me.gbLastfallZuw.TabIndex = 12
        Me.gbLastfallZuw.TabStop = False
        Me.gbLastfallZuw.Text = "Lastfall Zuweisung"
        '
        'dgLoads
        '
        Me.dgLoads.AllowUserToAddRows = False
        Me.dgLoads.AllowUserToDeleteRows = False
        Me.dgLoads.AllowUserToOrderColumns = True
        Me.dgLoads.BackgroundColor = System.Drawing.Color.White
        Me.dgLoads.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgLoads.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgLoads.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clImport, Me.clLoadCase, Me.clLoadgroup, Me.clNewName})
        Me.dgLoads.Location = New System.Drawing.Point(9, 22)
        Me.dgLoads.Name = "dgLoads"
        Me.dgLoads.RowHeadersWidth = 25
        Me.dgLoads.Size = New System.Drawing.Size(476, 157)
        Me.dgLoads.TabIndex = 12
        '
        'clImport
        '
        Me.clImport.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.clImport.HeaderText = "Importierter Lastfall"
        Me.clImport.MinimumWidth = 6
        Me.clImport.Name = "clImport"
        Me.clImport.ReadOnly = True
        '
        'clLoadCase
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.White
        Me.clLoadCase.DefaultCellStyle = DataGridViewCellStyle9
        Me.clLoadCase.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.clLoadCase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.clLoadCase.HeaderText = "Lastfall im Modell"
        Me.clLoadCase.MinimumWidth = 6
        Me.clLoadCase.Name = "clLoadCase"
        Me.clLoadCase.Width = 125
        '
        'clLoadgroup
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.White
        Me.clLoadgroup.DefaultCellStyle = DataGridViewCellStyle10
        Me.clLoadgroup.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.clLoadgroup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.clLoadgroup.HeaderText = "Lastfallgruppe"
        Me.clLoadgroup.MinimumWidth = 6
        Me.clLoadgroup.Name = "clLoadgroup"
        Me.clLoadgroup.Width = 125
        '
        'clNewName
        '
        Me.clNewName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.LightGray
        Me.clNewName.DefaultCellStyle = DataGridViewCellStyle11
        Me.clNewName.HeaderText = "Neuer Lastfall Name"
        Me.clNewName.MinimumWidth = 6
        Me.clNewName.Name = "clNewName"
        '
        'gbDateiImport
        '
        Me.gbDateiImport.Controls.Add(Me.tbFileNameImport)
        Me.gbDateiImport.Controls.Add(Me.Button1)
        Me.gbDateiImport.Controls.Add(Me.lblImportFile)
        Me.gbDateiImport.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbDateiImport.Location = New System.Drawing.Point(6, 185)
        Me.gbDateiImport.Name = "gbDateiImport"
        Me.gbDateiImport.Size = New System.Drawing.Size(491, 57)
        Me.gbDateiImport.TabIndex = 7
        Me.gbDateiImport.TabStop = False
        Me.gbDateiImport.Text = "Datei Einstellungen"
        '
        'tbFileNameImport
        '
        Me.tbFileNameImport.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbFileNameImport.Location = New System.Drawing.Point(101, 22)
        Me.tbFileNameImport.Name = "tbFileNameImport"
        Me.tbFileNameImport.Size = New System.Drawing.Size(345, 22)
        Me.tbFileNameImport.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(452, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(33, 21)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lblImportFile
        '
        Me.lblImportFile.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblImportFile.Location = New System.Drawing.Point(6, 14)
        Me.lblImportFile.Name = "lblImportFile"
        Me.lblImportFile.Size = New System.Drawing.Size(89, 36)
        Me.lblImportFile.TabIndex = 4
        Me.lblImportFile.Text = "Import-Datei"
        Me.lblImportFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbUrsprung
        '
        Me.gbUrsprung.Controls.Add(Me.btnCoordImp)
        Me.gbUrsprung.Controls.Add(Me.nudImpZ)
        Me.gbUrsprung.Controls.Add(Me.Label2)
        Me.gbUrsprung.Controls.Add(Me.nudImpX)
        Me.gbUrsprung.Controls.Add(Me.nudImpY)
        Me.gbUrsprung.Controls.Add(Me.Label3)
        Me.gbUrsprung.Controls.Add(Me.Label4)
        Me.gbUrsprung.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbUrsprung.Location = New System.Drawing.Point(7, 6)
        Me.gbUrsprung.Name = "gbUrsprung"
        Me.gbUrsprung.Size = New System.Drawing.Size(138, 172)
        Me.gbUrsprung.TabIndex = 1
        Me.gbUrsprung.TabStop = False
        Me.gbUrsprung.Text = "Einfügepunkt"
        '
        'btnCoordImp
        '
        Me.btnCoordImp.BackColor = System.Drawing.Color.Red
        Me.btnCoordImp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCoordImp.FlatAppearance.BorderSize = 0
        Me.btnCoordImp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnCoordImp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnCoordImp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCoordImp.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCoordImp.ForeColor = System.Drawing.Color.White
        Me.btnCoordImp.Location = New System.Drawing.Point(6, 122)
        Me.btnCoordImp.Name = "btnCoordImp"
        Me.btnCoordImp.Size = New System.Drawing.Size(124, 38)
        Me.btnCoordImp.TabIndex = 8
        Me.btnCoordImp.Text = "Übernehmen »"
        Me.btnCoordImp.UseVisualStyleBackColor = False
        '
        'nudImpZ
        '
        Me.nudImpZ.DecimalPlaces = 2
        Me.nudImpZ.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.nudImpZ.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudImpZ.Location = New System.Drawing.Point(64, 84)
        Me.nudImpZ.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudImpZ.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.nudImpZ.Name = "nudImpZ"
        Me.nudImpZ.Size = New System.Drawing.Size(53, 22)
        Me.nudImpZ.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(14, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Z [m]"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudImpX
        '
        Me.nudImpX.DecimalPlaces = 2
        Me.nudImpX.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.nudImpX.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudImpX.Location = New System.Drawing.Point(64, 29)
        Me.nudImpX.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudImpX.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.nudImpX.Name = "nudImpX"
        Me.nudImpX.Size = New System.Drawing.Size(53, 22)
        Me.nudImpX.TabIndex = 0
        '
        'nudImpY
        '
        Me.nudImpY.DecimalPlaces = 2
        Me.nudImpY.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.nudImpY.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudImpY.Location = New System.Drawing.Point(64, 57)
        Me.nudImpY.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudImpY.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.nudImpY.Name = "nudImpY"
        Me.nudImpY.Size = New System.Drawing.Size(53, 22)
        Me.nudImpY.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label3.Location = New System.Drawing.Point(14, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "X [m]"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(14, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Y [m]"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "nav_bg_active.png")
        Me.ImageList1.Images.SetKeyName(1, "nav_bg_inactive.png")
        Me.ImageList1.Images.SetKeyName(2, "nav_bg_active.png")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.btnSupport)
        Me.Panel2.Controls.Add(Me.btnInfo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 79)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(520, 44)
        Me.Panel2.TabIndex = 70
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
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.pbLogo)
        Me.Panel4.Controls.Add(Me.cbSprache)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(520, 79)
        Me.Panel4.TabIndex = 71
        '
        'pbLogo
        '
        Me.pbLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbLogo.Location = New System.Drawing.Point(12, 9)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(60, 56)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogo.TabIndex = 60
        Me.pbLogo.TabStop = False
        '
        'cbSprache
        '
        Me.cbSprache.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbSprache.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbSprache.ForeColor = System.Drawing.Color.Red
        Me.cbSprache.FormattingEnabled = True
        Me.cbSprache.Items.AddRange(New Object() {"DE", "FR", "CZ", "SK", "PL", "EN"})
        Me.cbSprache.Location = New System.Drawing.Point(445, 9)
        Me.cbSprache.Name = "cbSprache"
        Me.cbSprache.Size = New System.Drawing.Size(63, 22)
        Me.cbSprache.TabIndex = 15
        '
        'lblMeldung
        '
        Me.lblMeldung.BackColor = System.Drawing.Color.White
        Me.lblMeldung.Font = New System.Drawing.Font("Roboto", 7.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblMeldung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lblMeldung.Location = New System.Drawing.Point(3, 470)
        Me.lblMeldung.Margin = New System.Windows.Forms.Padding(0)
        Me.lblMeldung.Name = "lblMeldung"
        Me.lblMeldung.Size = New System.Drawing.Size(154, 43)
        Me.lblMeldung.TabIndex = 12
        Me.lblMeldung.Text = "*Bitte prüfen Sie die Richtung der lokalen Koordinatensysteme der Auflager."
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(520, 693)
        Me.Controls.Add(Me.tcMain)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form1"
        Me.tcMain.ResumeLayout(False)
        Me.tpLastexport.ResumeLayout(False)
        Me.gbKomponenten.ResumeLayout(False)
        Me.gbKomponenten.PerformLayout()
        Me.gbElemente.ResumeLayout(False)
        Me.gbUrsprung1.ResumeLayout(False)
        CType(Me.nudExpZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudExpX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudExpY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbStutze.ResumeLayout(False)
        Me.gbStutze.PerformLayout()
        Me.gbWand.ResumeLayout(False)
        Me.gbWand.PerformLayout()
        Me.gbLastKombination.ResumeLayout(False)
        Me.tpLastimport.ResumeLayout(False)
        Me.gbLoadDistr.ResumeLayout(False)
        CType(Me.pbVerteilung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbWandsegment.ResumeLayout(False)
        Me.gbWandsegment.PerformLayout()
        Me.gbKonstant.ResumeLayout(False)
        Me.gbKonstant.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.gbLastfallZuw.ResumeLayout(False)
        CType(Me.dgLoads, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDateiImport.ResumeLayout(False)
        Me.gbDateiImport.PerformLayout()
        Me.gbUrsprung.ResumeLayout(False)
        CType(Me.nudImpZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudImpX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudImpY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
