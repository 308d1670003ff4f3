Partial Class ErsatzKraftMaske
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim CustomLabel1 As System.Windows.Forms.DataVisualization.Charting.CustomLabel = New System.Windows.Forms.DataVisualization.Charting.CustomLabel()
        Dim CustomLabel2 As System.Windows.Forms.DataVisualization.Charting.CustomLabel = New System.Windows.Forms.DataVisualization.Charting.CustomLabel()
        Dim CustomLabel3 As System.Windows.Forms.DataVisualization.Charting.CustomLabel = New System.Windows.Forms.DataVisualization.Charting.CustomLabel()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint4 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint5 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint6 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint7 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint8 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint9 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint10 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint11 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint12 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint13 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint14 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint15 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint16 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint17 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint18 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint19 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint20 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint21 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint22 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint23 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint24 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint25 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint26 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint27 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint28 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint29 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint30 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint31 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint32 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint33 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint34 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint35 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint36 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint37 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint38 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint39 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint40 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ErsatzKraftMaske))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblTorsion = New System.Windows.Forms.Label()
        Me.lblZErklaerung = New System.Windows.Forms.Label()
        Me.tbEinspannH = New System.Windows.Forms.NumericUpDown()
        Me.lblEinspannH = New System.Windows.Forms.Label()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.btnVonModell = New System.Windows.Forms.Button()
        Me.lbZ = New System.Windows.Forms.ListBox()
        Me.tbAdd = New System.Windows.Forms.TextBox()
        Me.btnAddieren = New System.Windows.Forms.Button()
        Me.btnLoschen = New System.Windows.Forms.Button()
        Me.lblZ = New System.Windows.Forms.Label()
        Me.lbGeschosse = New System.Windows.Forms.ListBox()
        Me.LblGeschosse = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblNorm = New System.Windows.Forms.GroupBox()
        Me.cbNorm = New System.Windows.Forms.ComboBox()
        Me.lblBeta = New System.Windows.Forms.RichTextBox()
        Me.tbBeta = New System.Windows.Forms.TextBox()
        Me.lblBGKlasse = New System.Windows.Forms.GroupBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.lbBGKlasse = New System.Windows.Forms.ListBox()
        Me.lbls = New System.Windows.Forms.Label()
        Me.tbS = New System.Windows.Forms.TextBox()
        Me.tbTb = New System.Windows.Forms.TextBox()
        Me.tbTc = New System.Windows.Forms.TextBox()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.tbTd = New System.Windows.Forms.TextBox()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.lblBWKlasse = New System.Windows.Forms.GroupBox()
        Me.tbGamma = New System.Windows.Forms.TextBox()
        Me.lbBWKlasse = New System.Windows.Forms.ListBox()
        Me.rtbgamma = New System.Windows.Forms.RichTextBox()
        Me.lbQ = New System.Windows.Forms.NumericUpDown()
        Me.rtbagd = New System.Windows.Forms.RichTextBox()
        Me.gbT = New System.Windows.Forms.GroupBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPageBen = New System.Windows.Forms.TabPage()
        Me.cbTPlateau = New System.Windows.Forms.CheckBox()
        Me.RichTextBox7 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox()
        Me.tbTy_Benutzer = New System.Windows.Forms.TextBox()
        Me.tbTx_Benutzer = New System.Windows.Forms.TextBox()
        Me.TabPageSIA = New System.Windows.Forms.TabPage()
        Me.lbTy1 = New System.Windows.Forms.Label()
        Me.lbTx1 = New System.Windows.Forms.Label()
        Me.lblTy1 = New System.Windows.Forms.RichTextBox()
        Me.lblTx1 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox8 = New System.Windows.Forms.RichTextBox()
        Me.lbCT = New System.Windows.Forms.ComboBox()
        Me.TabPageSIAAlt = New System.Windows.Forms.TabPage()
        Me.lbTy2 = New System.Windows.Forms.Label()
        Me.lbTx2 = New System.Windows.Forms.Label()
        Me.lblTy2 = New System.Windows.Forms.RichTextBox()
        Me.lblTx2 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox11 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox10 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox9 = New System.Windows.Forms.RichTextBox()
        Me.tbUy = New System.Windows.Forms.TextBox()
        Me.tbUx = New System.Windows.Forms.TextBox()
        Me.TabPageEmpFunk = New System.Windows.Forms.TabPage()
        Me.lbTy3 = New System.Windows.Forms.Label()
        Me.lbTx3 = New System.Windows.Forms.Label()
        Me.lblTy3 = New System.Windows.Forms.RichTextBox()
        Me.lblTx3 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox12 = New System.Windows.Forms.RichTextBox()
        Me.TabPageSchwin = New System.Windows.Forms.TabPage()
        Me.lbTy4 = New System.Windows.Forms.Label()
        Me.lbTx4 = New System.Windows.Forms.Label()
        Me.lblTy4 = New System.Windows.Forms.RichTextBox()
        Me.lblTx4 = New System.Windows.Forms.RichTextBox()
        Me.cbSchwin = New System.Windows.Forms.CheckBox()
        Me.cbMy = New System.Windows.Forms.ComboBox()
        Me.cbMx = New System.Windows.Forms.ComboBox()
        Me.lblMx = New System.Windows.Forms.Label()
        Me.lblMy = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.tbagd = New System.Windows.Forms.TextBox()
        Me.lblq = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbDecken2 = New System.Windows.Forms.RadioButton()
        Me.rbDecken = New System.Windows.Forms.RadioButton()
        Me.tvSLastkombi = New System.Windows.Forms.TreeView()
        Me.lblLasten = New System.Windows.Forms.Label()
        Me.tvSLastfaelle = New System.Windows.Forms.TreeView()
        Me.rbLastkombi = New System.Windows.Forms.RadioButton()
        Me.rbLastfaelle = New System.Windows.Forms.RadioButton()
        Me.TabBericht = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbBericht = New System.Windows.Forms.RadioButton()
        Me.rbBerichtnachWallis = New System.Windows.Forms.RadioButton()
        Me.rbKeinBericht = New System.Windows.Forms.RadioButton()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblAnalyse = New System.Windows.Forms.Label()
        Me.lblFall = New System.Windows.Forms.Label()
        Me.cbAnalyse = New System.Windows.Forms.ComboBox()
        Me.cbFall = New System.Windows.Forms.ComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pB1 = New System.Windows.Forms.ProgressBar()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.btnSupport = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.tbEinspannH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.lblNorm.SuspendLayout()
        Me.lblBGKlasse.SuspendLayout()
        Me.lblBWKlasse.SuspendLayout()
        CType(Me.lbQ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbT.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPageBen.SuspendLayout()
        Me.TabPageSIA.SuspendLayout()
        Me.TabPageSIAAlt.SuspendLayout()
        Me.TabPageEmpFunk.SuspendLayout()
        Me.TabPageSchwin.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabBericht.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabBericht)
        Me.TabControl1.Font = New System.Drawing.Font("Roboto", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.Location = New System.Drawing.Point(9, 124)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(15, 15)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(660, 402)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.lblTorsion)
        Me.TabPage1.Controls.Add(Me.lblZErklaerung)
        Me.TabPage1.Controls.Add(Me.tbEinspannH)
        Me.TabPage1.Controls.Add(Me.lblEinspannH)
        Me.TabPage1.Controls.Add(Me.Chart2)
        Me.TabPage1.Controls.Add(Me.btnVonModell)
        Me.TabPage1.Controls.Add(Me.lbZ)
        Me.TabPage1.Controls.Add(Me.tbAdd)
        Me.TabPage1.Controls.Add(Me.btnAddieren)
        Me.TabPage1.Controls.Add(Me.btnLoschen)
        Me.TabPage1.Controls.Add(Me.lblZ)
        Me.TabPage1.Controls.Add(Me.lbGeschosse)
        Me.TabPage1.Controls.Add(Me.LblGeschosse)
        Me.TabPage1.Location = New System.Drawing.Point(4, 48)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(652, 350)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Modellparameter"
        '
        'lblTorsion
        '
        Me.lblTorsion.Font = New System.Drawing.Font("Roboto", 8.0!, System.Drawing.FontStyle.Italic)
        Me.lblTorsion.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblTorsion.Location = New System.Drawing.Point(491, 104)
        Me.lblTorsion.Name = "lblTorsion"
        Me.lblTorsion.Size = New System.Drawing.Size(155, 128)
        Me.lblTorsion.TabIndex = 15
        Me.lblTorsion.Text = "*Die Torsionswirkung infolge zufälliger Exzentrizität der Massenschwerpunkte der e" &
    "inzelnen Geschosse wird nicht berücksichtigt."
        '
        'lblZErklaerung
        '
        Me.lblZErklaerung.Font = New System.Drawing.Font("Roboto", 8.0!, System.Drawing.FontStyle.Italic)
        Me.lblZErklaerung.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblZErklaerung.Location = New System.Drawing.Point(491, 14)
        Me.lblZErklaerung.Name = "lblZErklaerung"
        Me.lblZErklaerung.Size = New System.Drawing.Size(155, 90)
        Me.lblZErklaerung.TabIndex = 13
        Me.lblZErklaerung.Text = "*Z bezeichnet die Höhe der Oberkante des Geschosses über dem Einspannhorizont."
        '
        'tbEinspannH
        '
        Me.tbEinspannH.DecimalPlaces = 3
        Me.tbEinspannH.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbEinspannH.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.tbEinspannH.Location = New System.Drawing.Point(431, 269)
        Me.tbEinspannH.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.tbEinspannH.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.tbEinspannH.Name = "tbEinspannH"
        Me.tbEinspannH.Size = New System.Drawing.Size(54, 22)
        Me.tbEinspannH.TabIndex = 12
        '
        'lblEinspannH
        '
        Me.lblEinspannH.AutoSize = True
        Me.lblEinspannH.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblEinspannH.Location = New System.Drawing.Point(302, 271)
        Me.lblEinspannH.Name = "lblEinspannH"
        Me.lblEinspannH.Size = New System.Drawing.Size(123, 14)
        Me.lblEinspannH.TabIndex = 11
        Me.lblEinspannH.Text = "Einspannhorizont [m]"
        '
        'Chart2
        '
        Me.Chart2.BackImageTransparentColor = System.Drawing.Color.White
        Me.Chart2.BackSecondaryColor = System.Drawing.Color.White
        Me.Chart2.BorderlineColor = System.Drawing.Color.Black
        Me.Chart2.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.Chart2.BorderlineWidth = 2
        Me.Chart2.BorderSkin.BackColor = System.Drawing.Color.White
        ChartArea1.AxisX.LabelStyle.Enabled = False
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisX.MajorTickMark.Enabled = False
        ChartArea1.AxisX.Maximum = 1.0R
        ChartArea1.AxisX.Minimum = 0.0R
        ChartArea1.AxisX.ScrollBar.Enabled = False
        ChartArea1.AxisY.Crossing = -1.7976931348623157E+308R
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.LabelStyle.Enabled = False
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.MajorGrid.Enabled = False
        ChartArea1.AxisY.MajorTickMark.Enabled = False
        ChartArea1.BackColor = System.Drawing.Color.White
        ChartArea1.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea1)
        Me.Chart2.IsSoftShadows = False
        Me.Chart2.Location = New System.Drawing.Point(305, 13)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Size = New System.Drawing.Size(180, 245)
        Me.Chart2.TabIndex = 10
        Me.Chart2.Text = "Chart2"
        Title1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "Geschosse"
        Title1.Text = "Geschosse"
        Me.Chart2.Titles.Add(Title1)
        '
        'btnVonModell
        '
        Me.btnVonModell.BackColor = System.Drawing.Color.Red
        Me.btnVonModell.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVonModell.FlatAppearance.BorderSize = 0
        Me.btnVonModell.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnVonModell.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnVonModell.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVonModell.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnVonModell.ForeColor = System.Drawing.Color.White
        Me.btnVonModell.Location = New System.Drawing.Point(16, 271)
        Me.btnVonModell.Name = "btnVonModell"
        Me.btnVonModell.Size = New System.Drawing.Size(162, 57)
        Me.btnVonModell.TabIndex = 8
        Me.btnVonModell.Text = "Vom Modell übernehmen"
        Me.btnVonModell.UseVisualStyleBackColor = False
        '
        'lbZ
        '
        Me.lbZ.Enabled = False
        Me.lbZ.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lbZ.FormatString = "N3"
        Me.lbZ.FormattingEnabled = True
        Me.lbZ.ItemHeight = 14
        Me.lbZ.Location = New System.Drawing.Point(123, 30)
        Me.lbZ.Name = "lbZ"
        Me.lbZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbZ.Size = New System.Drawing.Size(55, 228)
        Me.lbZ.TabIndex = 4
        '
        'tbAdd
        '
        Me.tbAdd.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbAdd.Location = New System.Drawing.Point(184, 40)
        Me.tbAdd.Name = "tbAdd"
        Me.tbAdd.Size = New System.Drawing.Size(106, 22)
        Me.tbAdd.TabIndex = 9
        '
        'btnAddieren
        '
        Me.btnAddieren.BackColor = System.Drawing.Color.Red
        Me.btnAddieren.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddieren.FlatAppearance.BorderSize = 0
        Me.btnAddieren.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnAddieren.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnAddieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddieren.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnAddieren.ForeColor = System.Drawing.Color.White
        Me.btnAddieren.Location = New System.Drawing.Point(184, 68)
        Me.btnAddieren.Name = "btnAddieren"
        Me.btnAddieren.Size = New System.Drawing.Size(106, 36)
        Me.btnAddieren.TabIndex = 7
        Me.btnAddieren.Text = "<< Addieren"
        Me.btnAddieren.UseVisualStyleBackColor = False
        '
        'btnLoschen
        '
        Me.btnLoschen.BackColor = System.Drawing.Color.Red
        Me.btnLoschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLoschen.FlatAppearance.BorderSize = 0
        Me.btnLoschen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnLoschen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnLoschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLoschen.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnLoschen.ForeColor = System.Drawing.Color.White
        Me.btnLoschen.Location = New System.Drawing.Point(184, 110)
        Me.btnLoschen.Name = "btnLoschen"
        Me.btnLoschen.Size = New System.Drawing.Size(106, 36)
        Me.btnLoschen.TabIndex = 6
        Me.btnLoschen.Text = "Löschen"
        Me.btnLoschen.UseVisualStyleBackColor = False
        '
        'lblZ
        '
        Me.lblZ.AutoSize = True
        Me.lblZ.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblZ.Location = New System.Drawing.Point(124, 13)
        Me.lblZ.Name = "lblZ"
        Me.lblZ.Size = New System.Drawing.Size(34, 14)
        Me.lblZ.TabIndex = 5
        Me.lblZ.Text = "Z [m]"
        '
        'lbGeschosse
        '
        Me.lbGeschosse.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lbGeschosse.FormattingEnabled = True
        Me.lbGeschosse.ItemHeight = 14
        Me.lbGeschosse.Location = New System.Drawing.Point(16, 30)
        Me.lbGeschosse.Name = "lbGeschosse"
        Me.lbGeschosse.Size = New System.Drawing.Size(101, 228)
        Me.lbGeschosse.TabIndex = 3
        '
        'LblGeschosse
        '
        Me.LblGeschosse.AutoSize = True
        Me.LblGeschosse.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.LblGeschosse.Location = New System.Drawing.Point(16, 13)
        Me.LblGeschosse.Name = "LblGeschosse"
        Me.LblGeschosse.Size = New System.Drawing.Size(65, 14)
        Me.LblGeschosse.TabIndex = 2
        Me.LblGeschosse.Text = "Geschosse"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.lblNorm)
        Me.TabPage2.Controls.Add(Me.lblBeta)
        Me.TabPage2.Controls.Add(Me.tbBeta)
        Me.TabPage2.Controls.Add(Me.lblBGKlasse)
        Me.TabPage2.Controls.Add(Me.lblBWKlasse)
        Me.TabPage2.Controls.Add(Me.lbQ)
        Me.TabPage2.Controls.Add(Me.rtbagd)
        Me.TabPage2.Controls.Add(Me.gbT)
        Me.TabPage2.Controls.Add(Me.Chart1)
        Me.TabPage2.Controls.Add(Me.tbagd)
        Me.TabPage2.Controls.Add(Me.lblq)
        Me.TabPage2.Location = New System.Drawing.Point(4, 48)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(652, 350)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Erdbebenparameter"
        '
        'lblNorm
        '
        Me.lblNorm.Controls.Add(Me.cbNorm)
        Me.lblNorm.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblNorm.Location = New System.Drawing.Point(13, 6)
        Me.lblNorm.Name = "lblNorm"
        Me.lblNorm.Size = New System.Drawing.Size(185, 46)
        Me.lblNorm.TabIndex = 51
        Me.lblNorm.TabStop = False
        Me.lblNorm.Text = "Norm"
        '
        'cbNorm
        '
        Me.cbNorm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNorm.FormattingEnabled = True
        Me.cbNorm.Location = New System.Drawing.Point(6, 17)
        Me.cbNorm.Name = "cbNorm"
        Me.cbNorm.Size = New System.Drawing.Size(173, 23)
        Me.cbNorm.TabIndex = 45
        '
        'lblBeta
        '
        Me.lblBeta.BackColor = System.Drawing.Color.White
        Me.lblBeta.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblBeta.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblBeta.Location = New System.Drawing.Point(292, 24)
        Me.lblBeta.Name = "lblBeta"
        Me.lblBeta.ReadOnly = True
        Me.lblBeta.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.lblBeta.Size = New System.Drawing.Size(29, 19)
        Me.lblBeta.TabIndex = 50
        Me.lblBeta.Text = ""
        '
        'tbBeta
        '
        Me.tbBeta.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbBeta.Location = New System.Drawing.Point(327, 21)
        Me.tbBeta.Name = "tbBeta"
        Me.tbBeta.Size = New System.Drawing.Size(47, 22)
        Me.tbBeta.TabIndex = 49
        '
        'lblBGKlasse
        '
        Me.lblBGKlasse.Controls.Add(Me.RichTextBox1)
        Me.lblBGKlasse.Controls.Add(Me.lbBGKlasse)
        Me.lblBGKlasse.Controls.Add(Me.lbls)
        Me.lblBGKlasse.Controls.Add(Me.tbS)
        Me.lblBGKlasse.Controls.Add(Me.tbTb)
        Me.lblBGKlasse.Controls.Add(Me.tbTc)
        Me.lblBGKlasse.Controls.Add(Me.RichTextBox3)
        Me.lblBGKlasse.Controls.Add(Me.tbTd)
        Me.lblBGKlasse.Controls.Add(Me.RichTextBox2)
        Me.lblBGKlasse.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblBGKlasse.Location = New System.Drawing.Point(205, 58)
        Me.lblBGKlasse.Name = "lblBGKlasse"
        Me.lblBGKlasse.Size = New System.Drawing.Size(264, 100)
        Me.lblBGKlasse.TabIndex = 48
        Me.lblBGKlasse.TabStop = False
        Me.lblBGKlasse.Text = "Baugrundklasse"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RichTextBox1.Location = New System.Drawing.Point(71, 16)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox1.Size = New System.Drawing.Size(30, 19)
        Me.RichTextBox1.TabIndex = 39
        Me.RichTextBox1.Text = ""
        '
        'lbBGKlasse
        '
        Me.lbBGKlasse.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lbBGKlasse.FormattingEnabled = True
        Me.lbBGKlasse.IntegralHeight = False
        Me.lbBGKlasse.ItemHeight = 14
        Me.lbBGKlasse.Items.AddRange(New Object() {"A", "B", "C", "D", "E"})
        Me.lbBGKlasse.Location = New System.Drawing.Point(8, 18)
        Me.lbBGKlasse.Name = "lbBGKlasse"
        Me.lbBGKlasse.Size = New System.Drawing.Size(38, 75)
        Me.lbBGKlasse.TabIndex = 1
        '
        'lbls
        '
        Me.lbls.AutoSize = True
        Me.lbls.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lbls.Location = New System.Drawing.Point(164, 46)
        Me.lbls.Name = "lbls"
        Me.lbls.Size = New System.Drawing.Size(24, 14)
        Me.lbls.TabIndex = 6
        Me.lbls.Text = "S ="
        '
        'tbS
        '
        Me.tbS.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbS.Location = New System.Drawing.Point(195, 43)
        Me.tbS.Name = "tbS"
        Me.tbS.Size = New System.Drawing.Size(36, 22)
        Me.tbS.TabIndex = 12
        '
        'tbTb
        '
        Me.tbTb.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbTb.Location = New System.Drawing.Point(107, 15)
        Me.tbTb.Name = "tbTb"
        Me.tbTb.Size = New System.Drawing.Size(36, 22)
        Me.tbTb.TabIndex = 13
        '
        'tbTc
        '
        Me.tbTc.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbTc.Location = New System.Drawing.Point(107, 43)
        Me.tbTc.Name = "tbTc"
        Me.tbTc.Size = New System.Drawing.Size(36, 22)
        Me.tbTc.TabIndex = 14
        '
        'RichTextBox3
        '
        Me.RichTextBox3.BackColor = System.Drawing.Color.White
        Me.RichTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox3.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RichTextBox3.Location = New System.Drawing.Point(71, 72)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.ReadOnly = True
        Me.RichTextBox3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox3.Size = New System.Drawing.Size(30, 19)
        Me.RichTextBox3.TabIndex = 41
        Me.RichTextBox3.Text = ""
        '
        'tbTd
        '
        Me.tbTd.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbTd.Location = New System.Drawing.Point(107, 71)
        Me.tbTd.Name = "tbTd"
        Me.tbTd.Size = New System.Drawing.Size(36, 22)
        Me.tbTd.TabIndex = 15
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BackColor = System.Drawing.Color.White
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RichTextBox2.Location = New System.Drawing.Point(71, 44)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox2.Size = New System.Drawing.Size(30, 19)
        Me.RichTextBox2.TabIndex = 40
        Me.RichTextBox2.Text = ""
        '
        'lblBWKlasse
        '
        Me.lblBWKlasse.Controls.Add(Me.tbGamma)
        Me.lblBWKlasse.Controls.Add(Me.lbBWKlasse)
        Me.lblBWKlasse.Controls.Add(Me.rtbgamma)
        Me.lblBWKlasse.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblBWKlasse.Location = New System.Drawing.Point(13, 58)
        Me.lblBWKlasse.Name = "lblBWKlasse"
        Me.lblBWKlasse.Size = New System.Drawing.Size(185, 100)
        Me.lblBWKlasse.TabIndex = 47
        Me.lblBWKlasse.TabStop = False
        Me.lblBWKlasse.Text = "Bauwerksklasse"
        '
        'tbGamma
        '
        Me.tbGamma.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbGamma.Location = New System.Drawing.Point(95, 16)
        Me.tbGamma.Name = "tbGamma"
        Me.tbGamma.Size = New System.Drawing.Size(36, 22)
        Me.tbGamma.TabIndex = 20
        '
        'lbBWKlasse
        '
        Me.lbBWKlasse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBWKlasse.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lbBWKlasse.FormattingEnabled = True
        Me.lbBWKlasse.ItemHeight = 14
        Me.lbBWKlasse.Items.AddRange(New Object() {"I", "II", "III"})
        Me.lbBWKlasse.Location = New System.Drawing.Point(6, 18)
        Me.lbBWKlasse.Name = "lbBWKlasse"
        Me.lbBWKlasse.Size = New System.Drawing.Size(29, 72)
        Me.lbBWKlasse.TabIndex = 3
        '
        'rtbgamma
        '
        Me.rtbgamma.BackColor = System.Drawing.Color.White
        Me.rtbgamma.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbgamma.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rtbgamma.Location = New System.Drawing.Point(62, 16)
        Me.rtbgamma.Name = "rtbgamma"
        Me.rtbgamma.ReadOnly = True
        Me.rtbgamma.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbgamma.Size = New System.Drawing.Size(27, 19)
        Me.rtbgamma.TabIndex = 43
        Me.rtbgamma.Text = ""
        '
        'lbQ
        '
        Me.lbQ.DecimalPlaces = 1
        Me.lbQ.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lbQ.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.lbQ.Location = New System.Drawing.Point(228, 21)
        Me.lbQ.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.lbQ.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.lbQ.Name = "lbQ"
        Me.lbQ.Size = New System.Drawing.Size(47, 22)
        Me.lbQ.TabIndex = 44
        Me.lbQ.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'rtbagd
        '
        Me.rtbagd.BackColor = System.Drawing.Color.White
        Me.rtbagd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbagd.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rtbagd.Location = New System.Drawing.Point(379, 23)
        Me.rtbagd.Name = "rtbagd"
        Me.rtbagd.ReadOnly = True
        Me.rtbagd.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbagd.Size = New System.Drawing.Size(37, 19)
        Me.rtbagd.TabIndex = 42
        Me.rtbagd.Text = ""
        '
        'gbT
        '
        Me.gbT.BackColor = System.Drawing.Color.White
        Me.gbT.Controls.Add(Me.TabControl2)
        Me.gbT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbT.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbT.Location = New System.Drawing.Point(6, 164)
        Me.gbT.Name = "gbT"
        Me.gbT.Size = New System.Drawing.Size(463, 181)
        Me.gbT.TabIndex = 27
        Me.gbT.TabStop = False
        Me.gbT.Text = "Grundschwingzeit T"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPageBen)
        Me.TabControl2.Controls.Add(Me.TabPageSIA)
        Me.TabControl2.Controls.Add(Me.TabPageSIAAlt)
        Me.TabControl2.Controls.Add(Me.TabPageEmpFunk)
        Me.TabControl2.Controls.Add(Me.TabPageSchwin)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.TabControl2.ItemSize = New System.Drawing.Size(120, 30)
        Me.TabControl2.Location = New System.Drawing.Point(3, 18)
        Me.TabControl2.Multiline = True
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(457, 160)
        Me.TabControl2.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl2.TabIndex = 15
        '
        'TabPageBen
        '
        Me.TabPageBen.BackColor = System.Drawing.Color.White
        Me.TabPageBen.Controls.Add(Me.cbTPlateau)
        Me.TabPageBen.Controls.Add(Me.RichTextBox7)
        Me.TabPageBen.Controls.Add(Me.RichTextBox6)
        Me.TabPageBen.Controls.Add(Me.tbTy_Benutzer)
        Me.TabPageBen.Controls.Add(Me.tbTx_Benutzer)
        Me.TabPageBen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPageBen.Location = New System.Drawing.Point(4, 64)
        Me.TabPageBen.Name = "TabPageBen"
        Me.TabPageBen.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageBen.Size = New System.Drawing.Size(449, 92)
        Me.TabPageBen.TabIndex = 0
        Me.TabPageBen.Text = "Benutzerdefiniert"
        '
        'cbTPlateau
        '
        Me.cbTPlateau.AutoSize = True
        Me.cbTPlateau.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cbTPlateau.Location = New System.Drawing.Point(12, 68)
        Me.cbTPlateau.Name = "cbTPlateau"
        Me.cbTPlateau.Size = New System.Drawing.Size(89, 18)
        Me.cbTPlateau.TabIndex = 44
        Me.cbTPlateau.Text = "Plateauwert"
        Me.cbTPlateau.UseVisualStyleBackColor = True
        '
        'RichTextBox7
        '
        Me.RichTextBox7.BackColor = System.Drawing.Color.White
        Me.RichTextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox7.Location = New System.Drawing.Point(12, 34)
        Me.RichTextBox7.Name = "RichTextBox7"
        Me.RichTextBox7.ReadOnly = True
        Me.RichTextBox7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox7.Size = New System.Drawing.Size(83, 19)
        Me.RichTextBox7.TabIndex = 41
        Me.RichTextBox7.Text = ""
        '
        'RichTextBox6
        '
        Me.RichTextBox6.BackColor = System.Drawing.Color.White
        Me.RichTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox6.Location = New System.Drawing.Point(12, 9)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.ReadOnly = True
        Me.RichTextBox6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox6.Size = New System.Drawing.Size(83, 19)
        Me.RichTextBox6.TabIndex = 40
        Me.RichTextBox6.Text = ""
        '
        'tbTy_Benutzer
        '
        Me.tbTy_Benutzer.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbTy_Benutzer.Location = New System.Drawing.Point(101, 31)
        Me.tbTy_Benutzer.Name = "tbTy_Benutzer"
        Me.tbTy_Benutzer.Size = New System.Drawing.Size(57, 22)
        Me.tbTy_Benutzer.TabIndex = 3
        '
        'tbTx_Benutzer
        '
        Me.tbTx_Benutzer.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbTx_Benutzer.Location = New System.Drawing.Point(101, 6)
        Me.tbTx_Benutzer.Name = "tbTx_Benutzer"
        Me.tbTx_Benutzer.Size = New System.Drawing.Size(57, 22)
        Me.tbTx_Benutzer.TabIndex = 1
        '
        'TabPageSIA
        '
        Me.TabPageSIA.BackColor = System.Drawing.Color.White
        Me.TabPageSIA.Controls.Add(Me.lbTy1)
        Me.TabPageSIA.Controls.Add(Me.lbTx1)
        Me.TabPageSIA.Controls.Add(Me.lblTy1)
        Me.TabPageSIA.Controls.Add(Me.lblTx1)
        Me.TabPageSIA.Controls.Add(Me.RichTextBox8)
        Me.TabPageSIA.Controls.Add(Me.lbCT)
        Me.TabPageSIA.Location = New System.Drawing.Point(4, 64)
        Me.TabPageSIA.Name = "TabPageSIA"
        Me.TabPageSIA.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSIA.Size = New System.Drawing.Size(449, 92)
        Me.TabPageSIA.TabIndex = 1
        Me.TabPageSIA.Text = "SIA 261"
        '
        'lbTy1
        '
        Me.lbTy1.AutoSize = True
        Me.lbTy1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTy1.Location = New System.Drawing.Point(271, 56)
        Me.lbTy1.Name = "lbTy1"
        Me.lbTy1.Size = New System.Drawing.Size(22, 15)
        Me.lbTy1.TabIndex = 46
        Me.lbTy1.Text = "     "
        '
        'lbTx1
        '
        Me.lbTx1.AutoSize = True
        Me.lbTx1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTx1.Location = New System.Drawing.Point(88, 59)
        Me.lbTx1.Name = "lbTx1"
        Me.lbTx1.Size = New System.Drawing.Size(22, 15)
        Me.lbTx1.TabIndex = 45
        Me.lbTx1.Text = "     "
        '
        'lblTy1
        '
        Me.lblTy1.BackColor = System.Drawing.Color.White
        Me.lblTy1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTy1.Location = New System.Drawing.Point(189, 55)
        Me.lblTy1.Name = "lblTy1"
        Me.lblTy1.Size = New System.Drawing.Size(80, 19)
        Me.lblTy1.TabIndex = 44
        Me.lblTy1.Text = ""
        '
        'lblTx1
        '
        Me.lblTx1.BackColor = System.Drawing.Color.White
        Me.lblTx1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTx1.Location = New System.Drawing.Point(6, 58)
        Me.lblTx1.Name = "lblTx1"
        Me.lblTx1.Size = New System.Drawing.Size(80, 19)
        Me.lblTx1.TabIndex = 43
        Me.lblTx1.Text = ""
        '
        'RichTextBox8
        '
        Me.RichTextBox8.BackColor = System.Drawing.Color.White
        Me.RichTextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox8.Location = New System.Drawing.Point(6, 6)
        Me.RichTextBox8.Name = "RichTextBox8"
        Me.RichTextBox8.ReadOnly = True
        Me.RichTextBox8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox8.Size = New System.Drawing.Size(86, 19)
        Me.RichTextBox8.TabIndex = 41
        Me.RichTextBox8.Text = ""
        '
        'lbCT
        '
        Me.lbCT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbCT.FormattingEnabled = True
        Me.lbCT.Items.AddRange(New Object() {"Ct = 0.085 | biegebeanspruchte räumliche Stahlrahmen  ", "Ct = 0.075 | biegebeanspruchte räumliche Stahlbetonrahmen", "Ct = 0.050 | alle anderen Tragwerke" & Global.Microsoft.VisualBasic.ChrW(9)})
        Me.lbCT.Location = New System.Drawing.Point(6, 31)
        Me.lbCT.Name = "lbCT"
        Me.lbCT.Size = New System.Drawing.Size(437, 22)
        Me.lbCT.TabIndex = 38
        '
        'TabPageSIAAlt
        '
        Me.TabPageSIAAlt.BackColor = System.Drawing.Color.White
        Me.TabPageSIAAlt.Controls.Add(Me.lbTy2)
        Me.TabPageSIAAlt.Controls.Add(Me.lbTx2)
        Me.TabPageSIAAlt.Controls.Add(Me.lblTy2)
        Me.TabPageSIAAlt.Controls.Add(Me.lblTx2)
        Me.TabPageSIAAlt.Controls.Add(Me.RichTextBox11)
        Me.TabPageSIAAlt.Controls.Add(Me.RichTextBox10)
        Me.TabPageSIAAlt.Controls.Add(Me.RichTextBox9)
        Me.TabPageSIAAlt.Controls.Add(Me.tbUy)
        Me.TabPageSIAAlt.Controls.Add(Me.tbUx)
        Me.TabPageSIAAlt.Location = New System.Drawing.Point(4, 64)
        Me.TabPageSIAAlt.Name = "TabPageSIAAlt"
        Me.TabPageSIAAlt.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSIAAlt.Size = New System.Drawing.Size(449, 92)
        Me.TabPageSIAAlt.TabIndex = 2
        Me.TabPageSIAAlt.Text = "SIA Alternativ"
        '
        'lbTy2
        '
        Me.lbTy2.AutoSize = True
        Me.lbTy2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTy2.Location = New System.Drawing.Point(240, 58)
        Me.lbTy2.Name = "lbTy2"
        Me.lbTy2.Size = New System.Drawing.Size(22, 15)
        Me.lbTy2.TabIndex = 48
        Me.lbTy2.Text = "     "
        '
        'lbTx2
        '
        Me.lbTx2.AutoSize = True
        Me.lbTx2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTx2.Location = New System.Drawing.Point(240, 33)
        Me.lbTx2.Name = "lbTx2"
        Me.lbTx2.Size = New System.Drawing.Size(22, 15)
        Me.lbTx2.TabIndex = 47
        Me.lbTx2.Text = "     "
        '
        'lblTy2
        '
        Me.lblTy2.BackColor = System.Drawing.Color.White
        Me.lblTy2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTy2.Location = New System.Drawing.Point(158, 56)
        Me.lblTy2.Name = "lblTy2"
        Me.lblTy2.Size = New System.Drawing.Size(80, 19)
        Me.lblTy2.TabIndex = 46
        Me.lblTy2.Text = ""
        '
        'lblTx2
        '
        Me.lblTx2.BackColor = System.Drawing.Color.White
        Me.lblTx2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTx2.Location = New System.Drawing.Point(158, 31)
        Me.lblTx2.Name = "lblTx2"
        Me.lblTx2.Size = New System.Drawing.Size(80, 19)
        Me.lblTx2.TabIndex = 45
        Me.lblTx2.Text = ""
        '
        'RichTextBox11
        '
        Me.RichTextBox11.BackColor = System.Drawing.Color.White
        Me.RichTextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox11.Location = New System.Drawing.Point(6, 56)
        Me.RichTextBox11.Name = "RichTextBox11"
        Me.RichTextBox11.ReadOnly = True
        Me.RichTextBox11.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox11.Size = New System.Drawing.Size(86, 19)
        Me.RichTextBox11.TabIndex = 43
        Me.RichTextBox11.Text = ""
        '
        'RichTextBox10
        '
        Me.RichTextBox10.BackColor = System.Drawing.Color.White
        Me.RichTextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox10.Location = New System.Drawing.Point(6, 31)
        Me.RichTextBox10.Name = "RichTextBox10"
        Me.RichTextBox10.ReadOnly = True
        Me.RichTextBox10.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox10.Size = New System.Drawing.Size(86, 19)
        Me.RichTextBox10.TabIndex = 42
        Me.RichTextBox10.Text = ""
        '
        'RichTextBox9
        '
        Me.RichTextBox9.BackColor = System.Drawing.Color.White
        Me.RichTextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox9.Location = New System.Drawing.Point(6, 6)
        Me.RichTextBox9.Multiline = False
        Me.RichTextBox9.Name = "RichTextBox9"
        Me.RichTextBox9.ReadOnly = True
        Me.RichTextBox9.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox9.Size = New System.Drawing.Size(86, 19)
        Me.RichTextBox9.TabIndex = 41
        Me.RichTextBox9.Text = ""
        '
        'tbUy
        '
        Me.tbUy.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbUy.Location = New System.Drawing.Point(95, 53)
        Me.tbUy.Name = "tbUy"
        Me.tbUy.Size = New System.Drawing.Size(57, 22)
        Me.tbUy.TabIndex = 33
        '
        'tbUx
        '
        Me.tbUx.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbUx.Location = New System.Drawing.Point(95, 28)
        Me.tbUx.Name = "tbUx"
        Me.tbUx.Size = New System.Drawing.Size(57, 22)
        Me.tbUx.TabIndex = 31
        '
        'TabPageEmpFunk
        '
        Me.TabPageEmpFunk.BackColor = System.Drawing.Color.White
        Me.TabPageEmpFunk.Controls.Add(Me.lbTy3)
        Me.TabPageEmpFunk.Controls.Add(Me.lbTx3)
        Me.TabPageEmpFunk.Controls.Add(Me.lblTy3)
        Me.TabPageEmpFunk.Controls.Add(Me.lblTx3)
        Me.TabPageEmpFunk.Controls.Add(Me.RichTextBox12)
        Me.TabPageEmpFunk.Location = New System.Drawing.Point(4, 64)
        Me.TabPageEmpFunk.Name = "TabPageEmpFunk"
        Me.TabPageEmpFunk.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageEmpFunk.Size = New System.Drawing.Size(449, 92)
        Me.TabPageEmpFunk.TabIndex = 3
        Me.TabPageEmpFunk.Text = "Empirische Formel"
        '
        'lbTy3
        '
        Me.lbTy3.AutoSize = True
        Me.lbTy3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTy3.Location = New System.Drawing.Point(88, 69)
        Me.lbTy3.Name = "lbTy3"
        Me.lbTy3.Size = New System.Drawing.Size(22, 15)
        Me.lbTy3.TabIndex = 50
        Me.lbTy3.Text = "     "
        '
        'lbTx3
        '
        Me.lbTx3.AutoSize = True
        Me.lbTx3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTx3.Location = New System.Drawing.Point(88, 41)
        Me.lbTx3.Name = "lbTx3"
        Me.lbTx3.Size = New System.Drawing.Size(22, 15)
        Me.lbTx3.TabIndex = 49
        Me.lbTx3.Text = "     "
        '
        'lblTy3
        '
        Me.lblTy3.BackColor = System.Drawing.Color.White
        Me.lblTy3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTy3.Location = New System.Drawing.Point(6, 64)
        Me.lblTy3.Name = "lblTy3"
        Me.lblTy3.Size = New System.Drawing.Size(80, 19)
        Me.lblTy3.TabIndex = 48
        Me.lblTy3.Text = ""
        '
        'lblTx3
        '
        Me.lblTx3.BackColor = System.Drawing.Color.White
        Me.lblTx3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTx3.Location = New System.Drawing.Point(6, 39)
        Me.lblTx3.Name = "lblTx3"
        Me.lblTx3.Size = New System.Drawing.Size(80, 19)
        Me.lblTx3.TabIndex = 47
        Me.lblTx3.Text = ""
        '
        'RichTextBox12
        '
        Me.RichTextBox12.BackColor = System.Drawing.Color.White
        Me.RichTextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox12.Location = New System.Drawing.Point(6, 6)
        Me.RichTextBox12.Name = "RichTextBox12"
        Me.RichTextBox12.ReadOnly = True
        Me.RichTextBox12.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox12.Size = New System.Drawing.Size(86, 27)
        Me.RichTextBox12.TabIndex = 41
        Me.RichTextBox12.TabStop = False
        Me.RichTextBox12.Text = ""
        '
        'TabPageSchwin
        '
        Me.TabPageSchwin.BackColor = System.Drawing.Color.White
        Me.TabPageSchwin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPageSchwin.Controls.Add(Me.lbTy4)
        Me.TabPageSchwin.Controls.Add(Me.lbTx4)
        Me.TabPageSchwin.Controls.Add(Me.lblTy4)
        Me.TabPageSchwin.Controls.Add(Me.lblTx4)
        Me.TabPageSchwin.Controls.Add(Me.cbSchwin)
        Me.TabPageSchwin.Controls.Add(Me.cbMy)
        Me.TabPageSchwin.Controls.Add(Me.cbMx)
        Me.TabPageSchwin.Controls.Add(Me.lblMx)
        Me.TabPageSchwin.Controls.Add(Me.lblMy)
        Me.TabPageSchwin.Location = New System.Drawing.Point(4, 64)
        Me.TabPageSchwin.Name = "TabPageSchwin"
        Me.TabPageSchwin.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSchwin.Size = New System.Drawing.Size(449, 92)
        Me.TabPageSchwin.TabIndex = 4
        Me.TabPageSchwin.Text = "Eigenschwingung"
        '
        'lbTy4
        '
        Me.lbTy4.AutoSize = True
        Me.lbTy4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTy4.Location = New System.Drawing.Point(249, 54)
        Me.lbTy4.Name = "lbTy4"
        Me.lbTy4.Size = New System.Drawing.Size(22, 15)
        Me.lbTy4.TabIndex = 50
        Me.lbTy4.Text = "     "
        '
        'lbTx4
        '
        Me.lbTx4.AutoSize = True
        Me.lbTx4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTx4.Location = New System.Drawing.Point(249, 27)
        Me.lbTx4.Name = "lbTx4"
        Me.lbTx4.Size = New System.Drawing.Size(22, 15)
        Me.lbTx4.TabIndex = 49
        Me.lbTx4.Text = "     "
        '
        'lblTy4
        '
        Me.lblTy4.BackColor = System.Drawing.Color.White
        Me.lblTy4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTy4.Location = New System.Drawing.Point(167, 50)
        Me.lblTy4.Name = "lblTy4"
        Me.lblTy4.Size = New System.Drawing.Size(80, 19)
        Me.lblTy4.TabIndex = 48
        Me.lblTy4.Text = ""
        '
        'lblTx4
        '
        Me.lblTx4.BackColor = System.Drawing.Color.White
        Me.lblTx4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTx4.Location = New System.Drawing.Point(167, 25)
        Me.lblTx4.Name = "lblTx4"
        Me.lblTx4.Size = New System.Drawing.Size(80, 19)
        Me.lblTx4.TabIndex = 47
        Me.lblTx4.Text = ""
        '
        'cbSchwin
        '
        Me.cbSchwin.AutoSize = True
        Me.cbSchwin.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbSchwin.Location = New System.Drawing.Point(6, 6)
        Me.cbSchwin.Name = "cbSchwin"
        Me.cbSchwin.Size = New System.Drawing.Size(80, 18)
        Me.cbSchwin.TabIndex = 6
        Me.cbSchwin.Text = "Dominant"
        Me.cbSchwin.UseVisualStyleBackColor = True
        '
        'cbMy
        '
        Me.cbMy.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbMy.FormattingEnabled = True
        Me.cbMy.Location = New System.Drawing.Point(80, 49)
        Me.cbMy.Name = "cbMy"
        Me.cbMy.Size = New System.Drawing.Size(81, 22)
        Me.cbMy.TabIndex = 5
        '
        'cbMx
        '
        Me.cbMx.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbMx.FormattingEnabled = True
        Me.cbMx.Location = New System.Drawing.Point(80, 26)
        Me.cbMx.Name = "cbMx"
        Me.cbMx.Size = New System.Drawing.Size(81, 22)
        Me.cbMx.TabIndex = 4
        '
        'lblMx
        '
        Me.lblMx.AutoSize = True
        Me.lblMx.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblMx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMx.Location = New System.Drawing.Point(6, 30)
        Me.lblMx.Name = "lblMx"
        Me.lblMx.Size = New System.Drawing.Size(64, 14)
        Me.lblMx.TabIndex = 2
        Me.lblMx.Text = "x-Richtung"
        '
        'lblMy
        '
        Me.lblMy.AutoSize = True
        Me.lblMy.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblMy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMy.Location = New System.Drawing.Point(7, 53)
        Me.lblMy.Name = "lblMy"
        Me.lblMy.Size = New System.Drawing.Size(64, 14)
        Me.lblMy.TabIndex = 3
        Me.lblMy.Text = "y-Richtung"
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 64)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(449, 92)
        Me.TabPage4.TabIndex = 5
        Me.TabPage4.Text = "        "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.Chart1.BorderlineWidth = 0
        Me.Chart1.BorderSkin.BackColor = System.Drawing.Color.Black
        CustomLabel1.ForeColor = System.Drawing.Color.Gray
        CustomLabel1.FromPosition = 0.15R
        CustomLabel1.GridTicks = System.Windows.Forms.DataVisualization.Charting.GridTickTypes.Gridline
        CustomLabel1.Text = "Tb"
        CustomLabel1.ToPosition = 0.2R
        CustomLabel2.ForeColor = System.Drawing.Color.Gray
        CustomLabel2.FromPosition = 0.9R
        CustomLabel2.GridTicks = System.Windows.Forms.DataVisualization.Charting.GridTickTypes.Gridline
        CustomLabel2.Text = "Tc"
        CustomLabel2.ToPosition = 1.0R
        CustomLabel3.ForeColor = System.Drawing.Color.Gray
        CustomLabel3.FromPosition = 9.0R
        CustomLabel3.GridTicks = System.Windows.Forms.DataVisualization.Charting.GridTickTypes.Gridline
        CustomLabel3.Text = "Td"
        CustomLabel3.ToPosition = 9.2R
        ChartArea2.AxisX.CustomLabels.Add(CustomLabel1)
        ChartArea2.AxisX.CustomLabels.Add(CustomLabel2)
        ChartArea2.AxisX.CustomLabels.Add(CustomLabel3)
        ChartArea2.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea2.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisX.MajorGrid.Interval = 0.0R
        ChartArea2.AxisX.MajorGrid.IntervalOffset = 0.0R
        ChartArea2.AxisX.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea2.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea2.AxisX.MajorTickMark.Enabled = False
        ChartArea2.AxisX.Maximum = 10.0R
        ChartArea2.AxisX.Minimum = 0.0R
        ChartArea2.AxisX.Title = "T [s]"
        ChartArea2.AxisX.TitleAlignment = System.Drawing.StringAlignment.Far
        ChartArea2.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.LabelStyle.Enabled = False
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisY.MajorGrid.Interval = 0.0R
        ChartArea2.AxisY.MajorGrid.IntervalOffset = 0.0R
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea2.BackColor = System.Drawing.Color.White
        ChartArea2.BorderColor = System.Drawing.Color.DarkGray
        ChartArea2.BorderWidth = 2
        ChartArea2.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Me.Chart1.Location = New System.Drawing.Point(477, 164)
        Me.Chart1.Margin = New System.Windows.Forms.Padding(0)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(47, Byte), Integer))
        Series1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series1.Legend = "Legend1"
        Series1.MarkerColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Series1.Name = "Series1"
        DataPoint1.IsValueShownAsLabel = True
        DataPoint1.IsVisibleInLegend = True
        DataPoint1.LabelFormat = "0.00"
        DataPoint6.IsValueShownAsLabel = True
        DataPoint6.LabelFormat = "0.00"
        DataPoint7.IsValueShownAsLabel = False
        DataPoint7.LabelFormat = ""
        DataPoint11.IsValueShownAsLabel = True
        DataPoint11.LabelFormat = "0.00"
        DataPoint17.IsValueShownAsLabel = True
        DataPoint17.LabelFormat = "0.00"
        Series1.Points.Add(DataPoint1)
        Series1.Points.Add(DataPoint2)
        Series1.Points.Add(DataPoint3)
        Series1.Points.Add(DataPoint4)
        Series1.Points.Add(DataPoint5)
        Series1.Points.Add(DataPoint6)
        Series1.Points.Add(DataPoint7)
        Series1.Points.Add(DataPoint8)
        Series1.Points.Add(DataPoint9)
        Series1.Points.Add(DataPoint10)
        Series1.Points.Add(DataPoint11)
        Series1.Points.Add(DataPoint12)
        Series1.Points.Add(DataPoint13)
        Series1.Points.Add(DataPoint14)
        Series1.Points.Add(DataPoint15)
        Series1.Points.Add(DataPoint16)
        Series1.Points.Add(DataPoint17)
        Series1.Points.Add(DataPoint18)
        Series1.Points.Add(DataPoint19)
        Series1.Points.Add(DataPoint20)
        Series1.Points.Add(DataPoint21)
        Series1.Points.Add(DataPoint22)
        Series1.Points.Add(DataPoint23)
        Series1.Points.Add(DataPoint24)
        Series1.Points.Add(DataPoint25)
        Series1.Points.Add(DataPoint26)
        Series1.Points.Add(DataPoint27)
        Series1.Points.Add(DataPoint28)
        Series1.Points.Add(DataPoint29)
        Series1.Points.Add(DataPoint30)
        Series1.Points.Add(DataPoint31)
        Series1.Points.Add(DataPoint32)
        Series1.Points.Add(DataPoint33)
        Series1.Points.Add(DataPoint34)
        Series1.Points.Add(DataPoint35)
        Series1.Points.Add(DataPoint36)
        Series1.Points.Add(DataPoint37)
        Series1.Points.Add(DataPoint38)
        Series1.Points.Add(DataPoint39)
        Series1.Points.Add(DataPoint40)
        Series1.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.No
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(172, 184)
        Me.Chart1.TabIndex = 10
        Me.Chart1.Text = "Chart1"
        Title2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Title2.Name = "Sd"
        Title2.Text = "Sd"
        Me.Chart1.Titles.Add(Title2)
        '
        'tbagd
        '
        Me.tbagd.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbagd.Location = New System.Drawing.Point(422, 20)
        Me.tbagd.Name = "tbagd"
        Me.tbagd.Size = New System.Drawing.Size(47, 22)
        Me.tbagd.TabIndex = 10
        '
        'lblq
        '
        Me.lblq.AutoSize = True
        Me.lblq.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblq.Location = New System.Drawing.Point(204, 23)
        Me.lblq.Name = "lblq"
        Me.lblq.Size = New System.Drawing.Size(24, 14)
        Me.lblq.TabIndex = 5
        Me.lblq.Text = "q ="
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Controls.Add(Me.tvSLastkombi)
        Me.TabPage3.Controls.Add(Me.lblLasten)
        Me.TabPage3.Controls.Add(Me.tvSLastfaelle)
        Me.TabPage3.Controls.Add(Me.rbLastkombi)
        Me.TabPage3.Controls.Add(Me.rbLastfaelle)
        Me.TabPage3.Location = New System.Drawing.Point(4, 48)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(652, 350)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Statische Lasten"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.rbDecken2)
        Me.Panel1.Controls.Add(Me.rbDecken)
        Me.Panel1.Location = New System.Drawing.Point(13, 236)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(475, 67)
        Me.Panel1.TabIndex = 25
        '
        'rbDecken2
        '
        Me.rbDecken2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbDecken2.Location = New System.Drawing.Point(1, 32)
        Me.rbDecken2.Name = "rbDecken2"
        Me.rbDecken2.Size = New System.Drawing.Size(302, 32)
        Me.rbDecken2.TabIndex = 23
        Me.rbDecken2.TabStop = True
        Me.rbDecken2.Text = "Lastverteilung gleichmässig über alle Bereiche"
        Me.rbDecken2.UseVisualStyleBackColor = True
        '
        'rbDecken
        '
        Me.rbDecken.Checked = True
        Me.rbDecken.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbDecken.Location = New System.Drawing.Point(1, 3)
        Me.rbDecken.Name = "rbDecken"
        Me.rbDecken.Size = New System.Drawing.Size(302, 28)
        Me.rbDecken.TabIndex = 22
        Me.rbDecken.TabStop = True
        Me.rbDecken.Text = "Lastverteilung proportional zur Dicke der Bereiche"
        Me.rbDecken.UseVisualStyleBackColor = True
        '
        'tvSLastkombi
        '
        Me.tvSLastkombi.CheckBoxes = True
        Me.tvSLastkombi.Location = New System.Drawing.Point(250, 77)
        Me.tvSLastkombi.Name = "tvSLastkombi"
        Me.tvSLastkombi.Size = New System.Drawing.Size(238, 153)
        Me.tvSLastkombi.TabIndex = 4
        '
        'lblLasten
        '
        Me.lblLasten.AutoSize = True
        Me.lblLasten.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblLasten.Location = New System.Drawing.Point(13, 10)
        Me.lblLasten.Name = "lblLasten"
        Me.lblLasten.Size = New System.Drawing.Size(164, 14)
        Me.lblLasten.TabIndex = 1
        Me.lblLasten.Text = "Zu berücksichtigende Lasten:"
        '
        'tvSLastfaelle
        '
        Me.tvSLastfaelle.CheckBoxes = True
        Me.tvSLastfaelle.Enabled = False
        Me.tvSLastfaelle.Location = New System.Drawing.Point(13, 77)
        Me.tvSLastfaelle.Name = "tvSLastfaelle"
        Me.tvSLastfaelle.Size = New System.Drawing.Size(238, 153)
        Me.tvSLastfaelle.TabIndex = 0
        '
        'rbLastkombi
        '
        Me.rbLastkombi.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbLastkombi.BackColor = System.Drawing.Color.Black
        Me.rbLastkombi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rbLastkombi.Checked = True
        Me.rbLastkombi.FlatAppearance.BorderSize = 0
        Me.rbLastkombi.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.rbLastkombi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.rbLastkombi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.rbLastkombi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbLastkombi.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.rbLastkombi.ForeColor = System.Drawing.Color.White
        Me.rbLastkombi.Location = New System.Drawing.Point(250, 32)
        Me.rbLastkombi.Name = "rbLastkombi"
        Me.rbLastkombi.Padding = New System.Windows.Forms.Padding(12, 5, 12, 5)
        Me.rbLastkombi.Size = New System.Drawing.Size(238, 39)
        Me.rbLastkombi.TabIndex = 3
        Me.rbLastkombi.TabStop = True
        Me.rbLastkombi.Text = "Lastfallkombinationen"
        Me.rbLastkombi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbLastkombi.UseVisualStyleBackColor = False
        '
        'rbLastfaelle
        '
        Me.rbLastfaelle.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbLastfaelle.BackColor = System.Drawing.Color.Black
        Me.rbLastfaelle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rbLastfaelle.FlatAppearance.BorderSize = 0
        Me.rbLastfaelle.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.rbLastfaelle.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.rbLastfaelle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.rbLastfaelle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbLastfaelle.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.rbLastfaelle.ForeColor = System.Drawing.Color.White
        Me.rbLastfaelle.Location = New System.Drawing.Point(13, 32)
        Me.rbLastfaelle.Name = "rbLastfaelle"
        Me.rbLastfaelle.Padding = New System.Windows.Forms.Padding(12, 5, 12, 5)
        Me.rbLastfaelle.Size = New System.Drawing.Size(238, 39)
        Me.rbLastfaelle.TabIndex = 2
        Me.rbLastfaelle.Text = "Lastfälle"
        Me.rbLastfaelle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbLastfaelle.UseVisualStyleBackColor = False
        '
        'TabBericht
        '
        Me.TabBericht.BackColor = System.Drawing.Color.White
        Me.TabBericht.Controls.Add(Me.Panel2)
        Me.TabBericht.Location = New System.Drawing.Point(4, 48)
        Me.TabBericht.Name = "TabBericht"
        Me.TabBericht.Padding = New System.Windows.Forms.Padding(3)
        Me.TabBericht.Size = New System.Drawing.Size(652, 350)
        Me.TabBericht.TabIndex = 3
        Me.TabBericht.Text = "Bericht"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.rbBericht)
        Me.Panel2.Controls.Add(Me.rbBerichtnachWallis)
        Me.Panel2.Controls.Add(Me.rbKeinBericht)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(646, 114)
        Me.Panel2.TabIndex = 0
        '
        'rbBericht
        '
        Me.rbBericht.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbBericht.Location = New System.Drawing.Point(6, 70)
        Me.rbBericht.Name = "rbBericht"
        Me.rbBericht.Size = New System.Drawing.Size(475, 28)
        Me.rbBericht.TabIndex = 2
        Me.rbBericht.Text = "Erdbebenvorbemessungsbericht"
        Me.rbBericht.UseVisualStyleBackColor = True
        '
        'rbBerichtnachWallis
        '
        Me.rbBerichtnachWallis.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbBerichtnachWallis.Location = New System.Drawing.Point(6, 36)
        Me.rbBerichtnachWallis.Name = "rbBerichtnachWallis"
        Me.rbBerichtnachWallis.Size = New System.Drawing.Size(475, 28)
        Me.rbBerichtnachWallis.TabIndex = 1
        Me.rbBerichtnachWallis.Text = "Erdbebenvorbemessungsbericht nach Vorlage vom Kanton Wallis"
        Me.rbBerichtnachWallis.UseVisualStyleBackColor = True
        '
        'rbKeinBericht
        '
        Me.rbKeinBericht.Checked = True
        Me.rbKeinBericht.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbKeinBericht.Location = New System.Drawing.Point(6, 3)
        Me.rbKeinBericht.Name = "rbKeinBericht"
        Me.rbKeinBericht.Size = New System.Drawing.Size(475, 28)
        Me.rbKeinBericht.TabIndex = 0
        Me.rbKeinBericht.TabStop = True
        Me.rbKeinBericht.Text = "kein Bericht erstellen"
        Me.rbKeinBericht.UseVisualStyleBackColor = True
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.BackColor = System.Drawing.Color.Red
        Me.btnAbbrechen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAbbrechen.FlatAppearance.BorderSize = 0
        Me.btnAbbrechen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnAbbrechen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnAbbrechen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAbbrechen.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnAbbrechen.ForeColor = System.Drawing.Color.White
        Me.btnAbbrechen.Location = New System.Drawing.Point(431, 529)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Padding = New System.Windows.Forms.Padding(10)
        Me.btnAbbrechen.Size = New System.Drawing.Size(123, 43)
        Me.btnAbbrechen.TabIndex = 10
        Me.btnAbbrechen.Text = "Abbrechen"
        Me.btnAbbrechen.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Red
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.FlatAppearance.BorderSize = 0
        Me.btnOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Location = New System.Drawing.Point(560, 529)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Padding = New System.Windows.Forms.Padding(10)
        Me.btnOK.Size = New System.Drawing.Size(105, 43)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'lblAnalyse
        '
        Me.lblAnalyse.BackColor = System.Drawing.Color.Transparent
        Me.lblAnalyse.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblAnalyse.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblAnalyse.ForeColor = System.Drawing.Color.White
        Me.lblAnalyse.Location = New System.Drawing.Point(172, 0)
        Me.lblAnalyse.Name = "lblAnalyse"
        Me.lblAnalyse.Size = New System.Drawing.Size(259, 44)
        Me.lblAnalyse.TabIndex = 25
        Me.lblAnalyse.Text = "Analyse"
        Me.lblAnalyse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFall
        '
        Me.lblFall.BackColor = System.Drawing.Color.Transparent
        Me.lblFall.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFall.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblFall.ForeColor = System.Drawing.Color.White
        Me.lblFall.Location = New System.Drawing.Point(431, 0)
        Me.lblFall.Name = "lblFall"
        Me.lblFall.Size = New System.Drawing.Size(66, 44)
        Me.lblFall.TabIndex = 26
        Me.lblFall.Text = "Fall"
        Me.lblFall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAnalyse
        '
        Me.cbAnalyse.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbAnalyse.FormattingEnabled = True
        Me.cbAnalyse.Items.AddRange(New Object() {"Linear"})
        Me.cbAnalyse.Location = New System.Drawing.Point(248, 10)
        Me.cbAnalyse.Name = "cbAnalyse"
        Me.cbAnalyse.Size = New System.Drawing.Size(158, 22)
        Me.cbAnalyse.TabIndex = 27
        '
        'cbFall
        '
        Me.cbFall.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFall.FormattingEnabled = True
        Me.cbFall.Location = New System.Drawing.Point(403, 9)
        Me.cbFall.Name = "cbFall"
        Me.cbFall.Size = New System.Drawing.Size(158, 23)
        Me.cbFall.TabIndex = 28
        '
        'pB1
        '
        Me.pB1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pB1.Location = New System.Drawing.Point(13, 534)
        Me.pB1.Name = "pB1"
        Me.pB1.Size = New System.Drawing.Size(412, 18)
        Me.pB1.Step = 2
        Me.pB1.TabIndex = 31
        Me.pB1.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.lblFall)
        Me.Panel3.Controls.Add(Me.cbAnalyse)
        Me.Panel3.Controls.Add(Me.lblAnalyse)
        Me.Panel3.Controls.Add(Me.cbFall)
        Me.Panel3.Controls.Add(Me.btnSupport)
        Me.Panel3.Controls.Add(Me.btnInfo)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 79)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(681, 44)
        Me.Panel3.TabIndex = 68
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
        Me.Panel4.Controls.Add(Me.pbLogo)
        Me.Panel4.Controls.Add(Me.cbSprache)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(681, 79)
        Me.Panel4.TabIndex = 69
        '
        'pbLogo
        '
        Me.pbLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbLogo.Location = New System.Drawing.Point(12, 10)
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
        Me.cbSprache.Items.AddRange(New Object() {"DE", "FR", "EN", "CZ", "SK", "HU", "PL"})
        Me.cbSprache.Location = New System.Drawing.Point(606, 10)
        Me.cbSprache.Name = "cbSprache"
        Me.cbSprache.Size = New System.Drawing.Size(63, 21)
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
        Me.btnSupport.Location = New System.Drawing.Point(72, 0)
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.Padding = New System.Windows.Forms.Padding(12, 0, 12, 0)
        Me.btnSupport.Size = New System.Drawing.Size(100, 44)
        Me.btnSupport.TabIndex = 29
        Me.btnSupport.Text = "Support"
        Me.btnSupport.UseVisualStyleBackColor = True
        '
        'ErsatzKraftMaske
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(681, 577)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.pB1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Roboto", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ErsatzKraftMaske"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ersatzkraftlast"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.tbEinspannH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.lblNorm.ResumeLayout(False)
        Me.lblBGKlasse.ResumeLayout(False)
        Me.lblBGKlasse.PerformLayout()
        Me.lblBWKlasse.ResumeLayout(False)
        Me.lblBWKlasse.PerformLayout()
        CType(Me.lbQ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbT.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPageBen.ResumeLayout(False)
        Me.TabPageBen.PerformLayout()
        Me.TabPageSIA.ResumeLayout(False)
        Me.TabPageSIA.PerformLayout()
        Me.TabPageSIAAlt.ResumeLayout(False)
        Me.TabPageSIAAlt.PerformLayout()
        Me.TabPageEmpFunk.ResumeLayout(False)
        Me.TabPageEmpFunk.PerformLayout()
        Me.TabPageSchwin.ResumeLayout(False)
        Me.TabPageSchwin.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TabBericht.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
