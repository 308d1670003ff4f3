Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnSet = New System.Windows.Forms.Button()
        Me.btnExpand = New System.Windows.Forms.Button()
        Me.btnLoadBew = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnSaveBew = New System.Windows.Forms.Button()
        Me.BtnRemoveRow = New System.Windows.Forms.Button()
        Me.BtnAddRow = New System.Windows.Forms.Button()
        Me.GridReinfParams = New System.Windows.Forms.DataGridView()
        Me.ColumnDiameter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSpacing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clAs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnOptionAll = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnOptionTop = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnOptionBottom = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnOptionX = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnOptionY = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnOptionXTop = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnOptionXBottom = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnOptionYTop = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnOptionYBottom = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgvReinfConstr = New System.Windows.Forms.DataGridView()
        Me.clReinfConstrAll = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clReinfConstrX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clReinfConstrY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clReinfConstrTop = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clReinfConstrBottom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clReinfConstrXtop = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clReinfConstrXbottom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clReinfConstrYtop = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clReinfConstrYbottom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxRecheck = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.gbSlabOptions = New System.Windows.Forms.GroupBox()
        Me.rbSeparate = New System.Windows.Forms.RadioButton()
        Me.rbTogether = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnClearAll = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.gbLayers = New System.Windows.Forms.GroupBox()
        Me.rbDifferentEach = New System.Windows.Forms.RadioButton()
        Me.rbDifferentTopBottom = New System.Windows.Forms.RadioButton()
        Me.rbDifferentXY = New System.Windows.Forms.RadioButton()
        Me.rbSameforAll = New System.Windows.Forms.RadioButton()
        Me.gbxReinfParams = New System.Windows.Forms.GroupBox()
        Me.rbCoverValue = New System.Windows.Forms.RadioButton()
        Me.rbCoverfromSlab = New System.Windows.Forms.RadioButton()
        Me.NudCover = New System.Windows.Forms.NumericUpDown()
        Me.CbxRebarType = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblUnitCover = New System.Windows.Forms.Label()
        Me.lblCover = New System.Windows.Forms.Label()
        Me.gbBaseReinf = New System.Windows.Forms.GroupBox()
        Me.tcBaseReinf = New System.Windows.Forms.TabControl()
        Me.tpBaseAllLayers = New System.Windows.Forms.TabPage()
        Me.lblUnitRebarDistance1 = New System.Windows.Forms.Label()
        Me.lblUnitRebarDia1 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea2 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea1 = New System.Windows.Forms.Label()
        Me.tbReqAll = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbReinfAreaAll = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudSAll = New System.Windows.Forms.NumericUpDown()
        Me.nudDAll = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tpBasexDirection = New System.Windows.Forms.TabPage()
        Me.lblUnitRebarDistance2 = New System.Windows.Forms.Label()
        Me.lblUnitRebarDia2 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea4 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea3 = New System.Windows.Forms.Label()
        Me.tbReqxDirection = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbReinfAreaxDirection = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nudSxDirection = New System.Windows.Forms.NumericUpDown()
        Me.nudDxDirection = New System.Windows.Forms.NumericUpDown()
        Me.tpBaseyDirection = New System.Windows.Forms.TabPage()
        Me.lblUnitRebarDistance3 = New System.Windows.Forms.Label()
        Me.lblUnitRebarDia3 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea6 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea5 = New System.Windows.Forms.Label()
        Me.tbReqyDirection = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbReinfAreayDirection = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.nudSyDirection = New System.Windows.Forms.NumericUpDown()
        Me.nudDyDirection = New System.Windows.Forms.NumericUpDown()
        Me.tpBaseTopReinf = New System.Windows.Forms.TabPage()
        Me.lblUnitRebarDistance4 = New System.Windows.Forms.Label()
        Me.lblUnitRebarDia4 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea8 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea7 = New System.Windows.Forms.Label()
        Me.tbReqTopReinf = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbReinfAreaTopReinf = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.nudSTopReinf = New System.Windows.Forms.NumericUpDown()
        Me.nudDTopReinf = New System.Windows.Forms.NumericUpDown()
        Me.tpBaseBottomReinf = New System.Windows.Forms.TabPage()
        Me.lblUnitRebarDistance5 = New System.Windows.Forms.Label()
        Me.lblUnitRebarDia5 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea10 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea9 = New System.Windows.Forms.Label()
        Me.tbReqBottomReinf = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tbReinfAreaBottomReinf = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.nudSBottomReinf = New System.Windows.Forms.NumericUpDown()
        Me.nudDBottomReinf = New System.Windows.Forms.NumericUpDown()
        Me.tpBasexTop = New System.Windows.Forms.TabPage()
        Me.lblUnitRebarDistance6 = New System.Windows.Forms.Label()
        Me.lblUnitRebarDia6 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea12 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea11 = New System.Windows.Forms.Label()
        Me.tbReqxTop = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tbReinfAreaxTop = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.nudSxTop = New System.Windows.Forms.NumericUpDown()
        Me.nudDxTop = New System.Windows.Forms.NumericUpDown()
        Me.tpBasexBottom = New System.Windows.Forms.TabPage()
        Me.lblUnitRebarDistance7 = New System.Windows.Forms.Label()
        Me.lblUnitRebarDia7 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea14 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea13 = New System.Windows.Forms.Label()
        Me.tbReqxBottom = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.tbReinfAreaxBottom = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.nudSxBottom = New System.Windows.Forms.NumericUpDown()
        Me.nudDxBottom = New System.Windows.Forms.NumericUpDown()
        Me.tpBaseyTop = New System.Windows.Forms.TabPage()
        Me.lblUnitRebarDistance8 = New System.Windows.Forms.Label()
        Me.lblUnitRebarDia8 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea16 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea15 = New System.Windows.Forms.Label()
        Me.tbReqyTop = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.tbReinfAreayTop = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.nudSyTop = New System.Windows.Forms.NumericUpDown()
        Me.nudDyTop = New System.Windows.Forms.NumericUpDown()
        Me.tpBaseYBottom = New System.Windows.Forms.TabPage()
        Me.lblUnitRebarDistance9 = New System.Windows.Forms.Label()
        Me.lblUnitRebarDia9 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea18 = New System.Windows.Forms.Label()
        Me.lblUnitReinfArea17 = New System.Windows.Forms.Label()
        Me.tbReqyBottom = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.tbReinfAreayBottom = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.nudSyBottom = New System.Windows.Forms.NumericUpDown()
        Me.nudDyBottom = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tbGrid = New System.Windows.Forms.TextBox()
        Me.nudMaxIt = New System.Windows.Forms.NumericUpDown()
        Me.PanelExpand = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.rbBaseAdditional = New System.Windows.Forms.RadioButton()
        Me.rbNoBase = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.rbCase = New System.Windows.Forms.RadioButton()
        Me.rbEnvelope = New System.Windows.Forms.RadioButton()
        Me.rbCritical = New System.Windows.Forms.RadioButton()
        Me.cbComponent = New System.Windows.Forms.ComboBox()
        Me.gbLayerSelect = New System.Windows.Forms.GroupBox()
        Me.cbyb = New System.Windows.Forms.CheckBox()
        Me.cbyt = New System.Windows.Forms.CheckBox()
        Me.cbxb = New System.Windows.Forms.CheckBox()
        Me.cbxt = New System.Windows.Forms.CheckBox()
        Me.gbColumns = New System.Windows.Forms.GroupBox()
        Me.lblUnitWidth = New System.Windows.Forms.Label()
        Me.nudBs = New System.Windows.Forms.NumericUpDown()
        Me.lblBs = New System.Windows.Forms.Label()
        Me.cbBs = New System.Windows.Forms.CheckBox()
        Me.cbDimensions = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.btnSupport = New System.Windows.Forms.Button()
        CType(Me.GridReinfParams, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvReinfConstr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSlabOptions.SuspendLayout()
        Me.gbLayers.SuspendLayout()
        Me.gbxReinfParams.SuspendLayout()
        CType(Me.NudCover, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbBaseReinf.SuspendLayout()
        Me.tcBaseReinf.SuspendLayout()
        Me.tpBaseAllLayers.SuspendLayout()
        CType(Me.nudSAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBasexDirection.SuspendLayout()
        CType(Me.nudSxDirection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDxDirection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBaseyDirection.SuspendLayout()
        CType(Me.nudSyDirection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDyDirection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBaseTopReinf.SuspendLayout()
        CType(Me.nudSTopReinf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDTopReinf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBaseBottomReinf.SuspendLayout()
        CType(Me.nudSBottomReinf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDBottomReinf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBasexTop.SuspendLayout()
        CType(Me.nudSxTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDxTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBasexBottom.SuspendLayout()
        CType(Me.nudSxBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDxBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBaseyTop.SuspendLayout()
        CType(Me.nudSyTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDyTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBaseYBottom.SuspendLayout()
        CType(Me.nudSyBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDyBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudMaxIt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelExpand.SuspendLayout()
        Me.tcMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.gbLayerSelect.SuspendLayout()
        Me.gbColumns.SuspendLayout()
        CType(Me.nudBs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnSet
        '
        Me.BtnSet.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.BtnSet, "BtnSet")
        Me.BtnSet.FlatAppearance.BorderSize = 0
        Me.BtnSet.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.BtnSet.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.BtnSet.ForeColor = System.Drawing.Color.White
        Me.BtnSet.Name = "BtnSet"
        Me.BtnSet.UseVisualStyleBackColor = False
        '
        'btnExpand
        '
        Me.btnExpand.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btnExpand, "btnExpand")
        Me.btnExpand.FlatAppearance.BorderSize = 0
        Me.btnExpand.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnExpand.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnExpand.ForeColor = System.Drawing.Color.White
        Me.btnExpand.Image = My.Resources.Resources.setttings
        Me.btnExpand.Name = "btnExpand"
        Me.ToolTip1.SetToolTip(Me.btnExpand, resources.GetString("btnExpand.ToolTip"))
        Me.btnExpand.UseVisualStyleBackColor = False
        '
        'btnLoadBew
        '
        Me.btnLoadBew.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btnLoadBew, "btnLoadBew")
        Me.btnLoadBew.FlatAppearance.BorderSize = 0
        Me.btnLoadBew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnLoadBew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnLoadBew.ForeColor = System.Drawing.Color.White
        Me.btnLoadBew.Image = My.Resources.Resources.load_to_list
        Me.btnLoadBew.Name = "btnLoadBew"
        Me.ToolTip1.SetToolTip(Me.btnLoadBew, resources.GetString("btnLoadBew.ToolTip"))
        Me.btnLoadBew.UseVisualStyleBackColor = False
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btnHelp, "btnHelp")
        Me.btnHelp.FlatAppearance.BorderSize = 0
        Me.btnHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnHelp.ForeColor = System.Drawing.Color.White
        Me.btnHelp.Image = My.Resources.Resources.background21
        Me.btnHelp.Name = "btnHelp"
        Me.ToolTip1.SetToolTip(Me.btnHelp, resources.GetString("btnHelp.ToolTip"))
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnSaveBew
        '
        Me.btnSaveBew.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btnSaveBew, "btnSaveBew")
        Me.btnSaveBew.FlatAppearance.BorderSize = 0
        Me.btnSaveBew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnSaveBew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnSaveBew.ForeColor = System.Drawing.Color.White
        Me.btnSaveBew.Image = My.Resources.Resources.save_list
        Me.btnSaveBew.Name = "btnSaveBew"
        Me.ToolTip1.SetToolTip(Me.btnSaveBew, resources.GetString("btnSaveBew.ToolTip"))
        Me.btnSaveBew.UseVisualStyleBackColor = False
        '
        'BtnRemoveRow
        '
        Me.BtnRemoveRow.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.BtnRemoveRow, "BtnRemoveRow")
        Me.BtnRemoveRow.FlatAppearance.BorderSize = 0
        Me.BtnRemoveRow.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BtnRemoveRow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.BtnRemoveRow.ForeColor = System.Drawing.Color.White
        Me.BtnRemoveRow.Image = My.Resources.Resources.minus_symbol1
        Me.BtnRemoveRow.Name = "BtnRemoveRow"
        Me.ToolTip1.SetToolTip(Me.BtnRemoveRow, resources.GetString("BtnRemoveRow.ToolTip"))
        Me.BtnRemoveRow.UseVisualStyleBackColor = False
        '
        'BtnAddRow
        '
        Me.BtnAddRow.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.BtnAddRow, "BtnAddRow")
        Me.BtnAddRow.FlatAppearance.BorderSize = 0
        Me.BtnAddRow.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BtnAddRow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.BtnAddRow.ForeColor = System.Drawing.Color.White
        Me.BtnAddRow.Image = My.Resources.Resources.plus_symbol1
        Me.BtnAddRow.Name = "BtnAddRow"
        Me.ToolTip1.SetToolTip(Me.BtnAddRow, resources.GetString("BtnAddRow.ToolTip"))
        Me.BtnAddRow.UseVisualStyleBackColor = False
        '
        'GridReinfParams
        '
        Me.GridReinfParams.AllowUserToAddRows = False
        Me.GridReinfParams.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridReinfParams.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GridReinfParams.BackgroundColor = System.Drawing.Color.White
        Me.GridReinfParams.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridReinfParams.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.GridReinfParams.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Roboto", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridReinfParams.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.GridReinfParams, "GridReinfParams")
        Me.GridReinfParams.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridReinfParams.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnDiameter, Me.ColumnSpacing, Me.clAs, Me.ColumnOptionAll, Me.ColumnOptionTop, Me.ColumnOptionBottom, Me.ColumnOptionX, Me.ColumnOptionY, Me.ColumnOptionXTop, Me.ColumnOptionXBottom, Me.ColumnOptionYTop, Me.ColumnOptionYBottom})
        Me.GridReinfParams.EnableHeadersVisualStyles = False
        Me.GridReinfParams.MultiSelect = False
        Me.GridReinfParams.Name = "GridReinfParams"
        Me.GridReinfParams.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridReinfParams.RowsDefaultCellStyle = DataGridViewCellStyle2
        '
        'ColumnDiameter
        '
        Me.ColumnDiameter.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnDiameter.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColumnDiameter.FillWeight = 118.5748!
        resources.ApplyResources(Me.ColumnDiameter, "ColumnDiameter")
        Me.ColumnDiameter.Name = "ColumnDiameter"
        '
        'ColumnSpacing
        '
        Me.ColumnSpacing.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnSpacing.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColumnSpacing.FillWeight = 129.0225!
        resources.ApplyResources(Me.ColumnSpacing, "ColumnSpacing")
        Me.ColumnSpacing.Name = "ColumnSpacing"
        '
        'clAs
        '
        Me.clAs.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.clAs.DefaultCellStyle = DataGridViewCellStyle5
        Me.clAs.FillWeight = 142.132!
        resources.ApplyResources(Me.clAs, "clAs")
        Me.clAs.Name = "clAs"
        Me.clAs.ReadOnly = True
        '
        'ColumnOptionAll
        '
        resources.ApplyResources(Me.ColumnOptionAll, "ColumnOptionAll")
        Me.ColumnOptionAll.Name = "ColumnOptionAll"
        Me.ColumnOptionAll.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ColumnOptionTop
        '
        Me.ColumnOptionTop.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.ColumnOptionTop, "ColumnOptionTop")
        Me.ColumnOptionTop.Name = "ColumnOptionTop"
        Me.ColumnOptionTop.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ColumnOptionBottom
        '
        Me.ColumnOptionBottom.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.ColumnOptionBottom, "ColumnOptionBottom")
        Me.ColumnOptionBottom.Name = "ColumnOptionBottom"
        Me.ColumnOptionBottom.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ColumnOptionX
        '
        Me.ColumnOptionX.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.ColumnOptionX, "ColumnOptionX")
        Me.ColumnOptionX.Name = "ColumnOptionX"
        Me.ColumnOptionX.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ColumnOptionY
        '
        Me.ColumnOptionY.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.ColumnOptionY, "ColumnOptionY")
        Me.ColumnOptionY.Name = "ColumnOptionY"
        Me.ColumnOptionY.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ColumnOptionXTop
        '
        Me.ColumnOptionXTop.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnOptionXTop.FillWeight = 77.56768!
        resources.ApplyResources(Me.ColumnOptionXTop, "ColumnOptionXTop")
        Me.ColumnOptionXTop.Name = "ColumnOptionXTop"
        Me.ColumnOptionXTop.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ColumnOptionXBottom
        '
        Me.ColumnOptionXBottom.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnOptionXBottom.FillWeight = 77.56768!
        resources.ApplyResources(Me.ColumnOptionXBottom, "ColumnOptionXBottom")
        Me.ColumnOptionXBottom.Name = "ColumnOptionXBottom"
        Me.ColumnOptionXBottom.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ColumnOptionYTop
        '
        Me.ColumnOptionYTop.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnOptionYTop.FillWeight = 77.56768!
        resources.ApplyResources(Me.ColumnOptionYTop, "ColumnOptionYTop")
        Me.ColumnOptionYTop.Name = "ColumnOptionYTop"
        Me.ColumnOptionYTop.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ColumnOptionYBottom
        '
        Me.ColumnOptionYBottom.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnOptionYBottom.FillWeight = 77.56768!
        resources.ApplyResources(Me.ColumnOptionYBottom, "ColumnOptionYBottom")
        Me.ColumnOptionYBottom.Name = "ColumnOptionYBottom"
        Me.ColumnOptionYBottom.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'dgvReinfConstr
        '
        Me.dgvReinfConstr.AllowUserToAddRows = False
        Me.dgvReinfConstr.AllowUserToDeleteRows = False
        Me.dgvReinfConstr.AllowUserToResizeColumns = False
        Me.dgvReinfConstr.AllowUserToResizeRows = False
        Me.dgvReinfConstr.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvReinfConstr.BackgroundColor = System.Drawing.Color.White
        Me.dgvReinfConstr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvReinfConstr.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvReinfConstr.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        resources.ApplyResources(Me.dgvReinfConstr, "dgvReinfConstr")
        Me.dgvReinfConstr.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvReinfConstr.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clReinfConstrAll, Me.clReinfConstrX, Me.clReinfConstrY, Me.clReinfConstrTop, Me.clReinfConstrBottom, Me.clReinfConstrXtop, Me.clReinfConstrXbottom, Me.clReinfConstrYtop, Me.clReinfConstrYbottom})
        Me.dgvReinfConstr.EnableHeadersVisualStyles = False
        Me.dgvReinfConstr.MultiSelect = False
        Me.dgvReinfConstr.Name = "dgvReinfConstr"
        Me.dgvReinfConstr.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvReinfConstr.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvReinfConstr.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvReinfConstr.RowTemplate.Height = 24
        Me.dgvReinfConstr.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvReinfConstr.ShowEditingIcon = False
        '
        'clReinfConstrAll
        '
        Me.clReinfConstrAll.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.clReinfConstrAll, "clReinfConstrAll")
        Me.clReinfConstrAll.Name = "clReinfConstrAll"
        '
        'clReinfConstrX
        '
        Me.clReinfConstrX.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.clReinfConstrX, "clReinfConstrX")
        Me.clReinfConstrX.Name = "clReinfConstrX"
        '
        'clReinfConstrY
        '
        Me.clReinfConstrY.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.clReinfConstrY, "clReinfConstrY")
        Me.clReinfConstrY.Name = "clReinfConstrY"
        '
        'clReinfConstrTop
        '
        Me.clReinfConstrTop.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.clReinfConstrTop, "clReinfConstrTop")
        Me.clReinfConstrTop.Name = "clReinfConstrTop"
        '
        'clReinfConstrBottom
        '
        Me.clReinfConstrBottom.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.clReinfConstrBottom, "clReinfConstrBottom")
        Me.clReinfConstrBottom.Name = "clReinfConstrBottom"
        '
        'clReinfConstrXtop
        '
        Me.clReinfConstrXtop.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.clReinfConstrXtop, "clReinfConstrXtop")
        Me.clReinfConstrXtop.Name = "clReinfConstrXtop"
        '
        'clReinfConstrXbottom
        '
        Me.clReinfConstrXbottom.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.clReinfConstrXbottom, "clReinfConstrXbottom")
        Me.clReinfConstrXbottom.Name = "clReinfConstrXbottom"
        '
        'clReinfConstrYtop
        '
        Me.clReinfConstrYtop.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.clReinfConstrYtop, "clReinfConstrYtop")
        Me.clReinfConstrYtop.Name = "clReinfConstrYtop"
        '
        'clReinfConstrYbottom
        '
        Me.clReinfConstrYbottom.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.clReinfConstrYbottom, "clReinfConstrYbottom")
        Me.clReinfConstrYbottom.Name = "clReinfConstrYbottom"
        '
        'CheckBoxRecheck
        '
        resources.ApplyResources(Me.CheckBoxRecheck, "CheckBoxRecheck")
        Me.CheckBoxRecheck.Name = "CheckBoxRecheck"
        Me.CheckBoxRecheck.UseVisualStyleBackColor = True
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Name = "Label12"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Name = "Label7"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Name = "Label5"
        '
        'gbSlabOptions
        '
        Me.gbSlabOptions.Controls.Add(Me.rbSeparate)
        Me.gbSlabOptions.Controls.Add(Me.rbTogether)
        resources.ApplyResources(Me.gbSlabOptions, "gbSlabOptions")
        Me.gbSlabOptions.ForeColor = System.Drawing.Color.Black
        Me.gbSlabOptions.Name = "gbSlabOptions"
        Me.gbSlabOptions.TabStop = False
        '
        'rbSeparate
        '
        resources.ApplyResources(Me.rbSeparate, "rbSeparate")
        Me.rbSeparate.Name = "rbSeparate"
        Me.rbSeparate.UseVisualStyleBackColor = True
        '
        'rbTogether
        '
        Me.rbTogether.Checked = True
        resources.ApplyResources(Me.rbTogether, "rbTogether")
        Me.rbTogether.Name = "rbTogether"
        Me.rbTogether.TabStop = True
        Me.rbTogether.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        '
        'btnClearAll
        '
        Me.btnClearAll.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btnClearAll, "btnClearAll")
        Me.btnClearAll.FlatAppearance.BorderSize = 0
        Me.btnClearAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnClearAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnClearAll.ForeColor = System.Drawing.Color.White
        Me.btnClearAll.Image = My.Resources.Resources.clear_symbol1
        Me.btnClearAll.Name = "btnClearAll"
        Me.ToolTip1.SetToolTip(Me.btnClearAll, resources.GetString("btnClearAll.ToolTip"))
        Me.btnClearAll.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(47, Byte), Integer))
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.MarqueeAnimationSpeed = 80
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.Value = 50
        '
        'gbLayers
        '
        Me.gbLayers.BackColor = System.Drawing.Color.White
        Me.gbLayers.Controls.Add(Me.rbDifferentEach)
        Me.gbLayers.Controls.Add(Me.rbDifferentTopBottom)
        Me.gbLayers.Controls.Add(Me.rbDifferentXY)
        Me.gbLayers.Controls.Add(Me.rbSameforAll)
        resources.ApplyResources(Me.gbLayers, "gbLayers")
        Me.gbLayers.Name = "gbLayers"
        Me.gbLayers.TabStop = False
        '
        'rbDifferentEach
        '
        resources.ApplyResources(Me.rbDifferentEach, "rbDifferentEach")
        Me.rbDifferentEach.Checked = True
        Me.rbDifferentEach.Name = "rbDifferentEach"
        Me.rbDifferentEach.TabStop = True
        Me.rbDifferentEach.UseVisualStyleBackColor = True
        '
        'rbDifferentTopBottom
        '
        resources.ApplyResources(Me.rbDifferentTopBottom, "rbDifferentTopBottom")
        Me.rbDifferentTopBottom.Name = "rbDifferentTopBottom"
        Me.rbDifferentTopBottom.UseVisualStyleBackColor = True
        '
        'rbDifferentXY
        '
        resources.ApplyResources(Me.rbDifferentXY, "rbDifferentXY")
        Me.rbDifferentXY.Name = "rbDifferentXY"
        Me.rbDifferentXY.UseVisualStyleBackColor = True
        '
        'rbSameforAll
        '
        resources.ApplyResources(Me.rbSameforAll, "rbSameforAll")
        Me.rbSameforAll.Name = "rbSameforAll"
        Me.rbSameforAll.UseVisualStyleBackColor = True
        '
        'gbxReinfParams
        '
        Me.gbxReinfParams.Controls.Add(Me.rbCoverValue)
        Me.gbxReinfParams.Controls.Add(Me.rbCoverfromSlab)
        Me.gbxReinfParams.Controls.Add(Me.NudCover)
        Me.gbxReinfParams.Controls.Add(Me.CbxRebarType)
        Me.gbxReinfParams.Controls.Add(Me.Label11)
        Me.gbxReinfParams.Controls.Add(Me.lblUnitCover)
        Me.gbxReinfParams.Controls.Add(Me.lblCover)
        resources.ApplyResources(Me.gbxReinfParams, "gbxReinfParams")
        Me.gbxReinfParams.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbxReinfParams.Name = "gbxReinfParams"
        Me.gbxReinfParams.TabStop = False
        '
        'rbCoverValue
        '
        resources.ApplyResources(Me.rbCoverValue, "rbCoverValue")
        Me.rbCoverValue.Name = "rbCoverValue"
        Me.rbCoverValue.UseVisualStyleBackColor = True
        '
        'rbCoverfromSlab
        '
        Me.rbCoverfromSlab.Checked = True
        resources.ApplyResources(Me.rbCoverfromSlab, "rbCoverfromSlab")
        Me.rbCoverfromSlab.Name = "rbCoverfromSlab"
        Me.rbCoverfromSlab.TabStop = True
        Me.rbCoverfromSlab.UseVisualStyleBackColor = True
        '
        'NudCover
        '
        resources.ApplyResources(Me.NudCover, "NudCover")
        Me.NudCover.Name = "NudCover"
        Me.NudCover.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'CbxRebarType
        '
        resources.ApplyResources(Me.CbxRebarType, "CbxRebarType")
        Me.CbxRebarType.ForeColor = System.Drawing.Color.Black
        Me.CbxRebarType.FormattingEnabled = True
        Me.CbxRebarType.Items.AddRange(New Object() {resources.GetString("CbxRebarType.Items"), resources.GetString("CbxRebarType.Items1"), resources.GetString("CbxRebarType.Items2")})
        Me.CbxRebarType.Name = "CbxRebarType"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Name = "Label11"
        '
        'lblUnitCover
        '
        resources.ApplyResources(Me.lblUnitCover, "lblUnitCover")
        Me.lblUnitCover.ForeColor = System.Drawing.Color.Black
        Me.lblUnitCover.Name = "lblUnitCover"
        '
        'lblCover
        '
        resources.ApplyResources(Me.lblCover, "lblCover")
        Me.lblCover.ForeColor = System.Drawing.Color.Black
        Me.lblCover.Name = "lblCover"
        '
        'gbBaseReinf
        '
        Me.gbBaseReinf.Controls.Add(Me.tcBaseReinf)
        resources.ApplyResources(Me.gbBaseReinf, "gbBaseReinf")
        Me.gbBaseReinf.Name = "gbBaseReinf"
        Me.gbBaseReinf.TabStop = False
        '
        'tcBaseReinf
        '
        Me.tcBaseReinf.Controls.Add(Me.tpBaseAllLayers)
        Me.tcBaseReinf.Controls.Add(Me.tpBasexDirection)
        Me.tcBaseReinf.Controls.Add(Me.tpBaseyDirection)
        Me.tcBaseReinf.Controls.Add(Me.tpBaseTopReinf)
        Me.tcBaseReinf.Controls.Add(Me.tpBaseBottomReinf)
        Me.tcBaseReinf.Controls.Add(Me.tpBasexTop)
        Me.tcBaseReinf.Controls.Add(Me.tpBasexBottom)
        Me.tcBaseReinf.Controls.Add(Me.tpBaseyTop)
        Me.tcBaseReinf.Controls.Add(Me.tpBaseYBottom)
        resources.ApplyResources(Me.tcBaseReinf, "tcBaseReinf")
        Me.tcBaseReinf.Name = "tcBaseReinf"
        Me.tcBaseReinf.SelectedIndex = 0
        Me.tcBaseReinf.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        '
        'tpBaseAllLayers
        '
        Me.tpBaseAllLayers.BackColor = System.Drawing.Color.White
        Me.tpBaseAllLayers.Controls.Add(Me.lblUnitRebarDistance1)
        Me.tpBaseAllLayers.Controls.Add(Me.lblUnitRebarDia1)
        Me.tpBaseAllLayers.Controls.Add(Me.lblUnitReinfArea2)
        Me.tpBaseAllLayers.Controls.Add(Me.lblUnitReinfArea1)
        Me.tpBaseAllLayers.Controls.Add(Me.tbReqAll)
        Me.tpBaseAllLayers.Controls.Add(Me.Label4)
        Me.tpBaseAllLayers.Controls.Add(Me.tbReinfAreaAll)
        Me.tpBaseAllLayers.Controls.Add(Me.Label3)
        Me.tpBaseAllLayers.Controls.Add(Me.nudSAll)
        Me.tpBaseAllLayers.Controls.Add(Me.nudDAll)
        Me.tpBaseAllLayers.Controls.Add(Me.Label2)
        Me.tpBaseAllLayers.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.tpBaseAllLayers, "tpBaseAllLayers")
        Me.tpBaseAllLayers.Name = "tpBaseAllLayers"
        '
        'lblUnitRebarDistance1
        '
        resources.ApplyResources(Me.lblUnitRebarDistance1, "lblUnitRebarDistance1")
        Me.lblUnitRebarDistance1.Name = "lblUnitRebarDistance1"
        '
        'lblUnitRebarDia1
        '
        resources.ApplyResources(Me.lblUnitRebarDia1, "lblUnitRebarDia1")
        Me.lblUnitRebarDia1.Name = "lblUnitRebarDia1"
        '
        'lblUnitReinfArea2
        '
        resources.ApplyResources(Me.lblUnitReinfArea2, "lblUnitReinfArea2")
        Me.lblUnitReinfArea2.Name = "lblUnitReinfArea2"
        '
        'lblUnitReinfArea1
        '
        resources.ApplyResources(Me.lblUnitReinfArea1, "lblUnitReinfArea1")
        Me.lblUnitReinfArea1.Name = "lblUnitReinfArea1"
        '
        'tbReqAll
        '
        Me.tbReqAll.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.tbReqAll, "tbReqAll")
        Me.tbReqAll.Name = "tbReqAll"
        Me.tbReqAll.ReadOnly = True
        Me.tbReqAll.TabStop = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'tbReinfAreaAll
        '
        resources.ApplyResources(Me.tbReinfAreaAll, "tbReinfAreaAll")
        Me.tbReinfAreaAll.Name = "tbReinfAreaAll"
        Me.tbReinfAreaAll.ReadOnly = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'nudSAll
        '
        Me.nudSAll.DecimalPlaces = 3
        resources.ApplyResources(Me.nudSAll, "nudSAll")
        Me.nudSAll.Increment = New Decimal(New Integer() {25, 0, 0, 196608})
        Me.nudSAll.Maximum = New Decimal(New Integer() {500, 0, 0, 196608})
        Me.nudSAll.Minimum = New Decimal(New Integer() {50, 0, 0, 196608})
        Me.nudSAll.Name = "nudSAll"
        Me.nudSAll.Value = New Decimal(New Integer() {150, 0, 0, 196608})
        '
        'nudDAll
        '
        Me.nudDAll.DecimalPlaces = 2
        resources.ApplyResources(Me.nudDAll, "nudDAll")
        Me.nudDAll.Increment = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.nudDAll.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudDAll.Minimum = New Decimal(New Integer() {6, 0, 0, 131072})
        Me.nudDAll.Name = "nudDAll"
        Me.nudDAll.Value = New Decimal(New Integer() {6, 0, 0, 131072})
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'tpBasexDirection
        '
        Me.tpBasexDirection.Controls.Add(Me.lblUnitRebarDistance2)
        Me.tpBasexDirection.Controls.Add(Me.lblUnitRebarDia2)
        Me.tpBasexDirection.Controls.Add(Me.lblUnitReinfArea4)
        Me.tpBasexDirection.Controls.Add(Me.lblUnitReinfArea3)
        Me.tpBasexDirection.Controls.Add(Me.tbReqxDirection)
        Me.tpBasexDirection.Controls.Add(Me.Label6)
        Me.tpBasexDirection.Controls.Add(Me.tbReinfAreaxDirection)
        Me.tpBasexDirection.Controls.Add(Me.Label8)
        Me.tpBasexDirection.Controls.Add(Me.Label10)
        Me.tpBasexDirection.Controls.Add(Me.Label13)
        Me.tpBasexDirection.Controls.Add(Me.nudSxDirection)
        Me.tpBasexDirection.Controls.Add(Me.nudDxDirection)
        resources.ApplyResources(Me.tpBasexDirection, "tpBasexDirection")
        Me.tpBasexDirection.Name = "tpBasexDirection"
        Me.tpBasexDirection.UseVisualStyleBackColor = True
        '
        'lblUnitRebarDistance2
        '
        resources.ApplyResources(Me.lblUnitRebarDistance2, "lblUnitRebarDistance2")
        Me.lblUnitRebarDistance2.Name = "lblUnitRebarDistance2"
        '
        'lblUnitRebarDia2
        '
        resources.ApplyResources(Me.lblUnitRebarDia2, "lblUnitRebarDia2")
        Me.lblUnitRebarDia2.Name = "lblUnitRebarDia2"
        '
        'lblUnitReinfArea4
        '
        resources.ApplyResources(Me.lblUnitReinfArea4, "lblUnitReinfArea4")
        Me.lblUnitReinfArea4.Name = "lblUnitReinfArea4"
        '
        'lblUnitReinfArea3
        '
        resources.ApplyResources(Me.lblUnitReinfArea3, "lblUnitReinfArea3")
        Me.lblUnitReinfArea3.Name = "lblUnitReinfArea3"
        '
        'tbReqxDirection
        '
        resources.ApplyResources(Me.tbReqxDirection, "tbReqxDirection")
        Me.tbReqxDirection.Name = "tbReqxDirection"
        Me.tbReqxDirection.ReadOnly = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'tbReinfAreaxDirection
        '
        resources.ApplyResources(Me.tbReinfAreaxDirection, "tbReinfAreaxDirection")
        Me.tbReinfAreaxDirection.Name = "tbReinfAreaxDirection"
        Me.tbReinfAreaxDirection.ReadOnly = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'nudSxDirection
        '
        Me.nudSxDirection.DecimalPlaces = 3
        resources.ApplyResources(Me.nudSxDirection, "nudSxDirection")
        Me.nudSxDirection.Increment = New Decimal(New Integer() {25, 0, 0, 196608})
        Me.nudSxDirection.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudSxDirection.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.nudSxDirection.Name = "nudSxDirection"
        Me.nudSxDirection.Value = New Decimal(New Integer() {15, 0, 0, 131072})
        '
        'nudDxDirection
        '
        Me.nudDxDirection.DecimalPlaces = 2
        resources.ApplyResources(Me.nudDxDirection, "nudDxDirection")
        Me.nudDxDirection.Increment = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.nudDxDirection.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudDxDirection.Minimum = New Decimal(New Integer() {60, 0, 0, 196608})
        Me.nudDxDirection.Name = "nudDxDirection"
        Me.nudDxDirection.Value = New Decimal(New Integer() {60, 0, 0, 196608})
        '
        'tpBaseyDirection
        '
        Me.tpBaseyDirection.Controls.Add(Me.lblUnitRebarDistance3)
        Me.tpBaseyDirection.Controls.Add(Me.lblUnitRebarDia3)
        Me.tpBaseyDirection.Controls.Add(Me.lblUnitReinfArea6)
        Me.tpBaseyDirection.Controls.Add(Me.lblUnitReinfArea5)
        Me.tpBaseyDirection.Controls.Add(Me.tbReqyDirection)
        Me.tpBaseyDirection.Controls.Add(Me.Label14)
        Me.tpBaseyDirection.Controls.Add(Me.tbReinfAreayDirection)
        Me.tpBaseyDirection.Controls.Add(Me.Label15)
        Me.tpBaseyDirection.Controls.Add(Me.Label16)
        Me.tpBaseyDirection.Controls.Add(Me.Label17)
        Me.tpBaseyDirection.Controls.Add(Me.nudSyDirection)
        Me.tpBaseyDirection.Controls.Add(Me.nudDyDirection)
        resources.ApplyResources(Me.tpBaseyDirection, "tpBaseyDirection")
        Me.tpBaseyDirection.Name = "tpBaseyDirection"
        Me.tpBaseyDirection.UseVisualStyleBackColor = True
        '
        'lblUnitRebarDistance3
        '
        resources.ApplyResources(Me.lblUnitRebarDistance3, "lblUnitRebarDistance3")
        Me.lblUnitRebarDistance3.Name = "lblUnitRebarDistance3"
        '
        'lblUnitRebarDia3
        '
        resources.ApplyResources(Me.lblUnitRebarDia3, "lblUnitRebarDia3")
        Me.lblUnitRebarDia3.Name = "lblUnitRebarDia3"
        '
        'lblUnitReinfArea6
        '
        resources.ApplyResources(Me.lblUnitReinfArea6, "lblUnitReinfArea6")
        Me.lblUnitReinfArea6.Name = "lblUnitReinfArea6"
        '
        'lblUnitReinfArea5
        '
        resources.ApplyResources(Me.lblUnitReinfArea5, "lblUnitReinfArea5")
        Me.lblUnitReinfArea5.Name = "lblUnitReinfArea5"
        '
        'tbReqyDirection
        '
        resources.ApplyResources(Me.tbReqyDirection, "tbReqyDirection")
        Me.tbReqyDirection.Name = "tbReqyDirection"
        Me.tbReqyDirection.ReadOnly = True
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'tbReinfAreayDirection
        '
        resources.ApplyResources(Me.tbReinfAreayDirection, "tbReinfAreayDirection")
        Me.tbReinfAreayDirection.Name = "tbReinfAreayDirection"
        Me.tbReinfAreayDirection.ReadOnly = True
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'nudSyDirection
        '
        Me.nudSyDirection.DecimalPlaces = 3
        resources.ApplyResources(Me.nudSyDirection, "nudSyDirection")
        Me.nudSyDirection.Increment = New Decimal(New Integer() {25, 0, 0, 196608})
        Me.nudSyDirection.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudSyDirection.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.nudSyDirection.Name = "nudSyDirection"
        Me.nudSyDirection.Value = New Decimal(New Integer() {150, 0, 0, 196608})
        '
        'nudDyDirection
        '
        Me.nudDyDirection.DecimalPlaces = 2
        resources.ApplyResources(Me.nudDyDirection, "nudDyDirection")
        Me.nudDyDirection.Increment = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.nudDyDirection.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudDyDirection.Minimum = New Decimal(New Integer() {6, 0, 0, 131072})
        Me.nudDyDirection.Name = "nudDyDirection"
        Me.nudDyDirection.Value = New Decimal(New Integer() {6, 0, 0, 131072})
        '
        'tpBaseTopReinf
        '
        Me.tpBaseTopReinf.Controls.Add(Me.lblUnitRebarDistance4)
        Me.tpBaseTopReinf.Controls.Add(Me.lblUnitRebarDia4)
        Me.tpBaseTopReinf.Controls.Add(Me.lblUnitReinfArea8)
        Me.tpBaseTopReinf.Controls.Add(Me.lblUnitReinfArea7)
        Me.tpBaseTopReinf.Controls.Add(Me.tbReqTopReinf)
        Me.tpBaseTopReinf.Controls.Add(Me.Label18)
        Me.tpBaseTopReinf.Controls.Add(Me.tbReinfAreaTopReinf)
        Me.tpBaseTopReinf.Controls.Add(Me.Label19)
        Me.tpBaseTopReinf.Controls.Add(Me.Label20)
        Me.tpBaseTopReinf.Controls.Add(Me.Label21)
        Me.tpBaseTopReinf.Controls.Add(Me.nudSTopReinf)
        Me.tpBaseTopReinf.Controls.Add(Me.nudDTopReinf)
        resources.ApplyResources(Me.tpBaseTopReinf, "tpBaseTopReinf")
        Me.tpBaseTopReinf.Name = "tpBaseTopReinf"
        Me.tpBaseTopReinf.UseVisualStyleBackColor = True
        '
        'lblUnitRebarDistance4
        '
        resources.ApplyResources(Me.lblUnitRebarDistance4, "lblUnitRebarDistance4")
        Me.lblUnitRebarDistance4.Name = "lblUnitRebarDistance4"
        '
        'lblUnitRebarDia4
        '
        resources.ApplyResources(Me.lblUnitRebarDia4, "lblUnitRebarDia4")
        Me.lblUnitRebarDia4.Name = "lblUnitRebarDia4"
        '
        'lblUnitReinfArea8
        '
        resources.ApplyResources(Me.lblUnitReinfArea8, "lblUnitReinfArea8")
        Me.lblUnitReinfArea8.Name = "lblUnitReinfArea8"
        '
        'lblUnitReinfArea7
        '
        resources.ApplyResources(Me.lblUnitReinfArea7, "lblUnitReinfArea7")
        Me.lblUnitReinfArea7.Name = "lblUnitReinfArea7"
        '
        'tbReqTopReinf
        '
        resources.ApplyResources(Me.tbReqTopReinf, "tbReqTopReinf")
        Me.tbReqTopReinf.Name = "tbReqTopReinf"
        Me.tbReqTopReinf.ReadOnly = True
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'tbReinfAreaTopReinf
        '
        resources.ApplyResources(Me.tbReinfAreaTopReinf, "tbReinfAreaTopReinf")
        Me.tbReinfAreaTopReinf.Name = "tbReinfAreaTopReinf"
        Me.tbReinfAreaTopReinf.ReadOnly = True
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'nudSTopReinf
        '
        Me.nudSTopReinf.DecimalPlaces = 3
        resources.ApplyResources(Me.nudSTopReinf, "nudSTopReinf")
        Me.nudSTopReinf.Increment = New Decimal(New Integer() {25, 0, 0, 196608})
        Me.nudSTopReinf.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudSTopReinf.Minimum = New Decimal(New Integer() {5, 0, 0, 196608})
        Me.nudSTopReinf.Name = "nudSTopReinf"
        Me.nudSTopReinf.Value = New Decimal(New Integer() {150, 0, 0, 196608})
        '
        'nudDTopReinf
        '
        Me.nudDTopReinf.DecimalPlaces = 2
        resources.ApplyResources(Me.nudDTopReinf, "nudDTopReinf")
        Me.nudDTopReinf.Increment = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.nudDTopReinf.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudDTopReinf.Minimum = New Decimal(New Integer() {6, 0, 0, 131072})
        Me.nudDTopReinf.Name = "nudDTopReinf"
        Me.nudDTopReinf.Value = New Decimal(New Integer() {6, 0, 0, 131072})
        '
        'tpBaseBottomReinf
        '
        Me.tpBaseBottomReinf.Controls.Add(Me.lblUnitRebarDistance5)
        Me.tpBaseBottomReinf.Controls.Add(Me.lblUnitRebarDia5)
        Me.tpBaseBottomReinf.Controls.Add(Me.lblUnitReinfArea10)
        Me.tpBaseBottomReinf.Controls.Add(Me.lblUnitReinfArea9)
        Me.tpBaseBottomReinf.Controls.Add(Me.tbReqBottomReinf)
        Me.tpBaseBottomReinf.Controls.Add(Me.Label22)
        Me.tpBaseBottomReinf.Controls.Add(Me.tbReinfAreaBottomReinf)
        Me.tpBaseBottomReinf.Controls.Add(Me.Label23)
        Me.tpBaseBottomReinf.Controls.Add(Me.Label24)
        Me.tpBaseBottomReinf.Controls.Add(Me.Label25)
        Me.tpBaseBottomReinf.Controls.Add(Me.nudSBottomReinf)
        Me.tpBaseBottomReinf.Controls.Add(Me.nudDBottomReinf)
        resources.ApplyResources(Me.tpBaseBottomReinf, "tpBaseBottomReinf")
        Me.tpBaseBottomReinf.Name = "tpBaseBottomReinf"
        Me.tpBaseBottomReinf.UseVisualStyleBackColor = True
        '
        'lblUnitRebarDistance5
        '
        resources.ApplyResources(Me.lblUnitRebarDistance5, "lblUnitRebarDistance5")
        Me.lblUnitRebarDistance5.Name = "lblUnitRebarDistance5"
        '
        'lblUnitRebarDia5
        '
        resources.ApplyResources(Me.lblUnitRebarDia5, "lblUnitRebarDia5")
        Me.lblUnitRebarDia5.Name = "lblUnitRebarDia5"
        '
        'lblUnitReinfArea10
        '
        resources.ApplyResources(Me.lblUnitReinfArea10, "lblUnitReinfArea10")
        Me.lblUnitReinfArea10.Name = "lblUnitReinfArea10"
        '
        'lblUnitReinfArea9
        '
        resources.ApplyResources(Me.lblUnitReinfArea9, "lblUnitReinfArea9")
        Me.lblUnitReinfArea9.Name = "lblUnitReinfArea9"
        '
        'tbReqBottomReinf
        '
        resources.ApplyResources(Me.tbReqBottomReinf, "tbReqBottomReinf")
        Me.tbReqBottomReinf.Name = "tbReqBottomReinf"
        Me.tbReqBottomReinf.ReadOnly = True
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'tbReinfAreaBottomReinf
        '
        resources.ApplyResources(Me.tbReinfAreaBottomReinf, "tbReinfAreaBottomReinf")
        Me.tbReinfAreaBottomReinf.Name = "tbReinfAreaBottomReinf"
        Me.tbReinfAreaBottomReinf.ReadOnly = True
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'nudSBottomReinf
        '
        Me.nudSBottomReinf.DecimalPlaces = 3
        resources.ApplyResources(Me.nudSBottomReinf, "nudSBottomReinf")
        Me.nudSBottomReinf.Increment = New Decimal(New Integer() {25, 0, 0, 196608})
        Me.nudSBottomReinf.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudSBottomReinf.Minimum = New Decimal(New Integer() {5, 0, 0, 196608})
        Me.nudSBottomReinf.Name = "nudSBottomReinf"
        Me.nudSBottomReinf.Value = New Decimal(New Integer() {150, 0, 0, 196608})
        '
        'nudDBottomReinf
        '
        Me.nudDBottomReinf.DecimalPlaces = 2
        resources.ApplyResources(Me.nudDBottomReinf, "nudDBottomReinf")
        Me.nudDBottomReinf.Increment = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.nudDBottomReinf.Maximum = New Decimal(New Integer() {50, 0, 0, 131072})
        Me.nudDBottomReinf.Minimum = New Decimal(New Integer() {6, 0, 0, 131072})
        Me.nudDBottomReinf.Name = "nudDBottomReinf"
        Me.nudDBottomReinf.Value = New Decimal(New Integer() {6, 0, 0, 131072})
        '
        'tpBasexTop
        '
        Me.tpBasexTop.Controls.Add(Me.lblUnitRebarDistance6)
        Me.tpBasexTop.Controls.Add(Me.lblUnitRebarDia6)
        Me.tpBasexTop.Controls.Add(Me.lblUnitReinfArea12)
        Me.tpBasexTop.Controls.Add(Me.lblUnitReinfArea11)
        Me.tpBasexTop.Controls.Add(Me.tbReqxTop)
        Me.tpBasexTop.Controls.Add(Me.Label26)
        Me.tpBasexTop.Controls.Add(Me.tbReinfAreaxTop)
        Me.tpBasexTop.Controls.Add(Me.Label27)
        Me.tpBasexTop.Controls.Add(Me.Label28)
        Me.tpBasexTop.Controls.Add(Me.Label29)
        Me.tpBasexTop.Controls.Add(Me.nudSxTop)
        Me.tpBasexTop.Controls.Add(Me.nudDxTop)
        resources.ApplyResources(Me.tpBasexTop, "tpBasexTop")
        Me.tpBasexTop.Name = "tpBasexTop"
        Me.tpBasexTop.UseVisualStyleBackColor = True
        '
        'lblUnitRebarDistance6
        '
        resources.ApplyResources(Me.lblUnitRebarDistance6, "lblUnitRebarDistance6")
        Me.lblUnitRebarDistance6.Name = "lblUnitRebarDistance6"
        '
        'lblUnitRebarDia6
        '
        resources.ApplyResources(Me.lblUnitRebarDia6, "lblUnitRebarDia6")
        Me.lblUnitRebarDia6.Name = "lblUnitRebarDia6"
        '
        'lblUnitReinfArea12
        '
        resources.ApplyResources(Me.lblUnitReinfArea12, "lblUnitReinfArea12")
        Me.lblUnitReinfArea12.Name = "lblUnitReinfArea12"
        '
        'lblUnitReinfArea11
        '
        resources.ApplyResources(Me.lblUnitReinfArea11, "lblUnitReinfArea11")
        Me.lblUnitReinfArea11.Name = "lblUnitReinfArea11"
        '
        'tbReqxTop
        '
        resources.ApplyResources(Me.tbReqxTop, "tbReqxTop")
        Me.tbReqxTop.Name = "tbReqxTop"
        Me.tbReqxTop.ReadOnly = True
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'tbReinfAreaxTop
        '
        resources.ApplyResources(Me.tbReinfAreaxTop, "tbReinfAreaxTop")
        Me.tbReinfAreaxTop.Name = "tbReinfAreaxTop"
        Me.tbReinfAreaxTop.ReadOnly = True
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'nudSxTop
        '
        Me.nudSxTop.DecimalPlaces = 3
        resources.ApplyResources(Me.nudSxTop, "nudSxTop")
        Me.nudSxTop.Increment = New Decimal(New Integer() {25, 0, 0, 196608})
        Me.nudSxTop.Maximum = New Decimal(New Integer() {500, 0, 0, 196608})
        Me.nudSxTop.Minimum = New Decimal(New Integer() {500, 0, 0, 262144})
        Me.nudSxTop.Name = "nudSxTop"
        Me.nudSxTop.Value = New Decimal(New Integer() {150, 0, 0, 196608})
        '
        'nudDxTop
        '
        Me.nudDxTop.DecimalPlaces = 2
        resources.ApplyResources(Me.nudDxTop, "nudDxTop")
        Me.nudDxTop.Increment = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.nudDxTop.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudDxTop.Minimum = New Decimal(New Integer() {6, 0, 0, 131072})
        Me.nudDxTop.Name = "nudDxTop"
        Me.nudDxTop.Value = New Decimal(New Integer() {6, 0, 0, 131072})
        '
        'tpBasexBottom
        '
        Me.tpBasexBottom.Controls.Add(Me.lblUnitRebarDistance7)
        Me.tpBasexBottom.Controls.Add(Me.lblUnitRebarDia7)
        Me.tpBasexBottom.Controls.Add(Me.lblUnitReinfArea14)
        Me.tpBasexBottom.Controls.Add(Me.lblUnitReinfArea13)
        Me.tpBasexBottom.Controls.Add(Me.tbReqxBottom)
        Me.tpBasexBottom.Controls.Add(Me.Label30)
        Me.tpBasexBottom.Controls.Add(Me.tbReinfAreaxBottom)
        Me.tpBasexBottom.Controls.Add(Me.Label31)
        Me.tpBasexBottom.Controls.Add(Me.Label32)
        Me.tpBasexBottom.Controls.Add(Me.Label33)
        Me.tpBasexBottom.Controls.Add(Me.nudSxBottom)
        Me.tpBasexBottom.Controls.Add(Me.nudDxBottom)
        resources.ApplyResources(Me.tpBasexBottom, "tpBasexBottom")
        Me.tpBasexBottom.Name = "tpBasexBottom"
        Me.tpBasexBottom.UseVisualStyleBackColor = True
        '
        'lblUnitRebarDistance7
        '
        resources.ApplyResources(Me.lblUnitRebarDistance7, "lblUnitRebarDistance7")
        Me.lblUnitRebarDistance7.Name = "lblUnitRebarDistance7"
        '
        'lblUnitRebarDia7
        '
        resources.ApplyResources(Me.lblUnitRebarDia7, "lblUnitRebarDia7")
        Me.lblUnitRebarDia7.Name = "lblUnitRebarDia7"
        '
        'lblUnitReinfArea14
        '
        resources.ApplyResources(Me.lblUnitReinfArea14, "lblUnitReinfArea14")
        Me.lblUnitReinfArea14.Name = "lblUnitReinfArea14"
        '
        'lblUnitReinfArea13
        '
        resources.ApplyResources(Me.lblUnitReinfArea13, "lblUnitReinfArea13")
        Me.lblUnitReinfArea13.Name = "lblUnitReinfArea13"
        '
        'tbReqxBottom
        '
        resources.ApplyResources(Me.tbReqxBottom, "tbReqxBottom")
        Me.tbReqxBottom.Name = "tbReqxBottom"
        Me.tbReqxBottom.ReadOnly = True
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'tbReinfAreaxBottom
        '
        resources.ApplyResources(Me.tbReinfAreaxBottom, "tbReinfAreaxBottom")
        Me.tbReinfAreaxBottom.Name = "tbReinfAreaxBottom"
        Me.tbReinfAreaxBottom.ReadOnly = True
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'nudSxBottom
        '
        Me.nudSxBottom.DecimalPlaces = 3
        resources.ApplyResources(Me.nudSxBottom, "nudSxBottom")
        Me.nudSxBottom.Increment = New Decimal(New Integer() {25, 0, 0, 196608})
        Me.nudSxBottom.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudSxBottom.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.nudSxBottom.Name = "nudSxBottom"
        Me.nudSxBottom.Value = New Decimal(New Integer() {150, 0, 0, 196608})
        '
        'nudDxBottom
        '
        Me.nudDxBottom.DecimalPlaces = 2
        resources.ApplyResources(Me.nudDxBottom, "nudDxBottom")
        Me.nudDxBottom.Increment = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.nudDxBottom.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudDxBottom.Minimum = New Decimal(New Integer() {6, 0, 0, 131072})
        Me.nudDxBottom.Name = "nudDxBottom"
        Me.nudDxBottom.Value = New Decimal(New Integer() {6, 0, 0, 131072})
        '
        'tpBaseyTop
        '
        Me.tpBaseyTop.Controls.Add(Me.lblUnitRebarDistance8)
        Me.tpBaseyTop.Controls.Add(Me.lblUnitRebarDia8)
        Me.tpBaseyTop.Controls.Add(Me.lblUnitReinfArea16)
        Me.tpBaseyTop.Controls.Add(Me.lblUnitReinfArea15)
        Me.tpBaseyTop.Controls.Add(Me.tbReqyTop)
        Me.tpBaseyTop.Controls.Add(Me.Label34)
        Me.tpBaseyTop.Controls.Add(Me.tbReinfAreayTop)
        Me.tpBaseyTop.Controls.Add(Me.Label35)
        Me.tpBaseyTop.Controls.Add(Me.Label36)
        Me.tpBaseyTop.Controls.Add(Me.Label37)
        Me.tpBaseyTop.Controls.Add(Me.nudSyTop)
        Me.tpBaseyTop.Controls.Add(Me.nudDyTop)
        resources.ApplyResources(Me.tpBaseyTop, "tpBaseyTop")
        Me.tpBaseyTop.Name = "tpBaseyTop"
        Me.tpBaseyTop.UseVisualStyleBackColor = True
        '
        'lblUnitRebarDistance8
        '
        resources.ApplyResources(Me.lblUnitRebarDistance8, "lblUnitRebarDistance8")
        Me.lblUnitRebarDistance8.Name = "lblUnitRebarDistance8"
        '
        'lblUnitRebarDia8
        '
        resources.ApplyResources(Me.lblUnitRebarDia8, "lblUnitRebarDia8")
        Me.lblUnitRebarDia8.Name = "lblUnitRebarDia8"
        '
        'lblUnitReinfArea16
        '
        resources.ApplyResources(Me.lblUnitReinfArea16, "lblUnitReinfArea16")
        Me.lblUnitReinfArea16.Name = "lblUnitReinfArea16"
        '
        'lblUnitReinfArea15
        '
        resources.ApplyResources(Me.lblUnitReinfArea15, "lblUnitReinfArea15")
        Me.lblUnitReinfArea15.Name = "lblUnitReinfArea15"
        '
        'tbReqyTop
        '
        resources.ApplyResources(Me.tbReqyTop, "tbReqyTop")
        Me.tbReqyTop.Name = "tbReqyTop"
        Me.tbReqyTop.ReadOnly = True
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'tbReinfAreayTop
        '
        resources.ApplyResources(Me.tbReinfAreayTop, "tbReinfAreayTop")
        Me.tbReinfAreayTop.Name = "tbReinfAreayTop"
        Me.tbReinfAreayTop.ReadOnly = True
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'nudSyTop
        '
        Me.nudSyTop.DecimalPlaces = 3
        resources.ApplyResources(Me.nudSyTop, "nudSyTop")
        Me.nudSyTop.Increment = New Decimal(New Integer() {25, 0, 0, 196608})
        Me.nudSyTop.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudSyTop.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.nudSyTop.Name = "nudSyTop"
        Me.nudSyTop.Value = New Decimal(New Integer() {150, 0, 0, 196608})
        '
        'nudDyTop
        '
        Me.nudDyTop.DecimalPlaces = 2
        resources.ApplyResources(Me.nudDyTop, "nudDyTop")
        Me.nudDyTop.Increment = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.nudDyTop.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudDyTop.Minimum = New Decimal(New Integer() {6, 0, 0, 131072})
        Me.nudDyTop.Name = "nudDyTop"
        Me.nudDyTop.Value = New Decimal(New Integer() {6, 0, 0, 131072})
        '
        'tpBaseYBottom
        '
        Me.tpBaseYBottom.Controls.Add(Me.lblUnitRebarDistance9)
        Me.tpBaseYBottom.Controls.Add(Me.lblUnitRebarDia9)
        Me.tpBaseYBottom.Controls.Add(Me.lblUnitReinfArea18)
        Me.tpBaseYBottom.Controls.Add(Me.lblUnitReinfArea17)
        Me.tpBaseYBottom.Controls.Add(Me.tbReqyBottom)
        Me.tpBaseYBottom.Controls.Add(Me.Label38)
        Me.tpBaseYBottom.Controls.Add(Me.tbReinfAreayBottom)
        Me.tpBaseYBottom.Controls.Add(Me.Label39)
        Me.tpBaseYBottom.Controls.Add(Me.Label40)
        Me.tpBaseYBottom.Controls.Add(Me.Label41)
        Me.tpBaseYBottom.Controls.Add(Me.nudSyBottom)
        Me.tpBaseYBottom.Controls.Add(Me.nudDyBottom)
        resources.ApplyResources(Me.tpBaseYBottom, "tpBaseYBottom")
        Me.tpBaseYBottom.Name = "tpBaseYBottom"
        Me.tpBaseYBottom.UseVisualStyleBackColor = True
        '
        'lblUnitRebarDistance9
        '
        resources.ApplyResources(Me.lblUnitRebarDistance9, "lblUnitRebarDistance9")
        Me.lblUnitRebarDistance9.Name = "lblUnitRebarDistance9"
        '
        'lblUnitRebarDia9
        '
        resources.ApplyResources(Me.lblUnitRebarDia9, "lblUnitRebarDia9")
        Me.lblUnitRebarDia9.Name = "lblUnitRebarDia9"
        '
        'lblUnitReinfArea18
        '
        resources.ApplyResources(Me.lblUnitReinfArea18, "lblUnitReinfArea18")
        Me.lblUnitReinfArea18.Name = "lblUnitReinfArea18"
        '
        'lblUnitReinfArea17
        '
        resources.ApplyResources(Me.lblUnitReinfArea17, "lblUnitReinfArea17")
        Me.lblUnitReinfArea17.Name = "lblUnitReinfArea17"
        '
        'tbReqyBottom
        '
        resources.ApplyResources(Me.tbReqyBottom, "tbReqyBottom")
        Me.tbReqyBottom.Name = "tbReqyBottom"
        Me.tbReqyBottom.ReadOnly = True
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'tbReinfAreayBottom
        '
        resources.ApplyResources(Me.tbReinfAreayBottom, "tbReinfAreayBottom")
        Me.tbReinfAreayBottom.Name = "tbReinfAreayBottom"
        Me.tbReinfAreayBottom.ReadOnly = True
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'nudSyBottom
        '
        Me.nudSyBottom.DecimalPlaces = 3
        resources.ApplyResources(Me.nudSyBottom, "nudSyBottom")
        Me.nudSyBottom.Increment = New Decimal(New Integer() {25, 0, 0, 196608})
        Me.nudSyBottom.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudSyBottom.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.nudSyBottom.Name = "nudSyBottom"
        Me.nudSyBottom.Value = New Decimal(New Integer() {150, 0, 0, 196608})
        '
        'nudDyBottom
        '
        Me.nudDyBottom.DecimalPlaces = 2
        resources.ApplyResources(Me.nudDyBottom, "nudDyBottom")
        Me.nudDyBottom.Increment = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.nudDyBottom.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudDyBottom.Minimum = New Decimal(New Integer() {6, 0, 0, 131072})
        Me.nudDyBottom.Name = "nudDyBottom"
        Me.nudDyBottom.Value = New Decimal(New Integer() {6, 0, 0, 131072})
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.CheckBoxRecheck)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.tbGrid)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.nudMaxIt)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'tbGrid
        '
        resources.ApplyResources(Me.tbGrid, "tbGrid")
        Me.tbGrid.ForeColor = System.Drawing.Color.Black
        Me.tbGrid.Name = "tbGrid"
        '
        'nudMaxIt
        '
        resources.ApplyResources(Me.nudMaxIt, "nudMaxIt")
        Me.nudMaxIt.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudMaxIt.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMaxIt.Name = "nudMaxIt"
        Me.nudMaxIt.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'PanelExpand
        '
        Me.PanelExpand.Controls.Add(Me.GroupBox2)
        Me.PanelExpand.Controls.Add(Me.gbSlabOptions)
        Me.PanelExpand.Controls.Add(Me.gbxReinfParams)
        resources.ApplyResources(Me.PanelExpand, "PanelExpand")
        Me.PanelExpand.Name = "PanelExpand"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.TabPage1)
        Me.tcMain.Controls.Add(Me.TabPage2)
        Me.tcMain.Controls.Add(Me.TabPage3)
        resources.ApplyResources(Me.tcMain, "tcMain")
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.gbBaseReinf)
        Me.TabPage1.Controls.Add(Me.rbBaseAdditional)
        Me.TabPage1.Controls.Add(Me.rbNoBase)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        '
        'rbBaseAdditional
        '
        resources.ApplyResources(Me.rbBaseAdditional, "rbBaseAdditional")
        Me.rbBaseAdditional.Name = "rbBaseAdditional"
        Me.rbBaseAdditional.UseVisualStyleBackColor = True
        '
        'rbNoBase
        '
        Me.rbNoBase.Checked = True
        resources.ApplyResources(Me.rbNoBase, "rbNoBase")
        Me.rbNoBase.Name = "rbNoBase"
        Me.rbNoBase.TabStop = True
        Me.rbNoBase.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GridReinfParams)
        Me.TabPage2.Controls.Add(Me.Panel3)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.btnHelp)
        Me.Panel3.Controls.Add(Me.btnLoadBew)
        Me.Panel3.Controls.Add(Me.btnSaveBew)
        Me.Panel3.Controls.Add(Me.btnClearAll)
        Me.Panel3.Controls.Add(Me.BtnRemoveRow)
        Me.Panel3.Controls.Add(Me.BtnAddRow)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dgvReinfConstr)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'rbCase
        '
        resources.ApplyResources(Me.rbCase, "rbCase")
        Me.rbCase.BackColor = System.Drawing.Color.Red
        Me.rbCase.Checked = True
        Me.rbCase.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rbCase.FlatAppearance.BorderSize = 0
        Me.rbCase.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.rbCase.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.rbCase.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.rbCase.ForeColor = System.Drawing.Color.White
        Me.rbCase.Name = "rbCase"
        Me.rbCase.TabStop = True
        Me.rbCase.UseVisualStyleBackColor = False
        '
        'rbEnvelope
        '
        resources.ApplyResources(Me.rbEnvelope, "rbEnvelope")
        Me.rbEnvelope.BackColor = System.Drawing.Color.Red
        Me.rbEnvelope.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rbEnvelope.FlatAppearance.BorderSize = 0
        Me.rbEnvelope.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.rbEnvelope.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.rbEnvelope.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.rbEnvelope.ForeColor = System.Drawing.Color.White
        Me.rbEnvelope.Name = "rbEnvelope"
        Me.rbEnvelope.UseVisualStyleBackColor = False
        '
        'rbCritical
        '
        resources.ApplyResources(Me.rbCritical, "rbCritical")
        Me.rbCritical.BackColor = System.Drawing.Color.Red
        Me.rbCritical.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rbCritical.FlatAppearance.BorderSize = 0
        Me.rbCritical.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.rbCritical.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.rbCritical.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.rbCritical.ForeColor = System.Drawing.Color.White
        Me.rbCritical.Name = "rbCritical"
        Me.rbCritical.UseVisualStyleBackColor = False
        '
        'cbComponent
        '
        resources.ApplyResources(Me.cbComponent, "cbComponent")
        Me.cbComponent.FormattingEnabled = True
        Me.cbComponent.Name = "cbComponent"
        '
        'gbLayerSelect
        '
        Me.gbLayerSelect.Controls.Add(Me.cbyb)
        Me.gbLayerSelect.Controls.Add(Me.cbyt)
        Me.gbLayerSelect.Controls.Add(Me.cbxb)
        Me.gbLayerSelect.Controls.Add(Me.cbxt)
        resources.ApplyResources(Me.gbLayerSelect, "gbLayerSelect")
        Me.gbLayerSelect.Name = "gbLayerSelect"
        Me.gbLayerSelect.TabStop = False
        '
        'cbyb
        '
        resources.ApplyResources(Me.cbyb, "cbyb")
        Me.cbyb.BackColor = System.Drawing.Color.Red
        Me.cbyb.Checked = True
        Me.cbyb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbyb.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cbyb.FlatAppearance.BorderSize = 0
        Me.cbyb.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.cbyb.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.cbyb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.cbyb.ForeColor = System.Drawing.Color.White
        Me.cbyb.Name = "cbyb"
        Me.cbyb.UseVisualStyleBackColor = False
        '
        'cbyt
        '
        resources.ApplyResources(Me.cbyt, "cbyt")
        Me.cbyt.BackColor = System.Drawing.Color.Red
        Me.cbyt.Checked = True
        Me.cbyt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbyt.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cbyt.FlatAppearance.BorderSize = 0
        Me.cbyt.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.cbyt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.cbyt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.cbyt.ForeColor = System.Drawing.Color.White
        Me.cbyt.Name = "cbyt"
        Me.cbyt.UseVisualStyleBackColor = False
        '
        'cbxb
        '
        resources.ApplyResources(Me.cbxb, "cbxb")
        Me.cbxb.BackColor = System.Drawing.Color.Red
        Me.cbxb.Checked = True
        Me.cbxb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxb.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cbxb.FlatAppearance.BorderSize = 0
        Me.cbxb.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.cbxb.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.cbxb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.cbxb.ForeColor = System.Drawing.Color.White
        Me.cbxb.Name = "cbxb"
        Me.cbxb.UseVisualStyleBackColor = False
        '
        'cbxt
        '
        resources.ApplyResources(Me.cbxt, "cbxt")
        Me.cbxt.BackColor = System.Drawing.Color.Red
        Me.cbxt.Checked = True
        Me.cbxt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxt.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cbxt.FlatAppearance.BorderSize = 0
        Me.cbxt.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.cbxt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.cbxt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.cbxt.ForeColor = System.Drawing.Color.White
        Me.cbxt.Name = "cbxt"
        Me.cbxt.UseVisualStyleBackColor = False
        '
        'gbColumns
        '
        Me.gbColumns.Controls.Add(Me.lblUnitWidth)
        Me.gbColumns.Controls.Add(Me.nudBs)
        Me.gbColumns.Controls.Add(Me.lblBs)
        Me.gbColumns.Controls.Add(Me.cbBs)
        resources.ApplyResources(Me.gbColumns, "gbColumns")
        Me.gbColumns.Name = "gbColumns"
        Me.gbColumns.TabStop = False
        '
        'lblUnitWidth
        '
        resources.ApplyResources(Me.lblUnitWidth, "lblUnitWidth")
        Me.lblUnitWidth.Name = "lblUnitWidth"
        '
        'nudBs
        '
        Me.nudBs.DecimalPlaces = 2
        resources.ApplyResources(Me.nudBs, "nudBs")
        Me.nudBs.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudBs.Name = "nudBs"
        '
        'lblBs
        '
        resources.ApplyResources(Me.lblBs, "lblBs")
        Me.lblBs.Name = "lblBs"
        '
        'cbBs
        '
        resources.ApplyResources(Me.cbBs, "cbBs")
        Me.cbBs.Name = "cbBs"
        Me.cbBs.UseVisualStyleBackColor = True
        '
        'cbDimensions
        '
        resources.ApplyResources(Me.cbDimensions, "cbDimensions")
        Me.cbDimensions.Name = "cbDimensions"
        Me.cbDimensions.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.FlatAppearance.BorderSize = 0
        Me.btnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btnReset, "btnReset")
        Me.btnReset.FlatAppearance.BorderSize = 0
        Me.btnReset.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnReset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnReset.ForeColor = System.Drawing.Color.White
        Me.btnReset.Name = "btnReset"
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnSupport)
        Me.Panel1.Controls.Add(Me.btnInfo)
        Me.Panel1.Controls.Add(Me.btnReset)
        Me.Panel1.Controls.Add(Me.btnExpand)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'btnInfo
        '
        resources.ApplyResources(Me.btnInfo, "btnInfo")
        Me.btnInfo.FlatAppearance.BorderSize = 0
        Me.btnInfo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnInfo.ForeColor = System.Drawing.Color.White
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pbLogo)
        Me.Panel2.Controls.Add(Me.cbSprache)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'pbLogo
        '
        resources.ApplyResources(Me.pbLogo, "pbLogo")
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.TabStop = False
        '
        'cbSprache
        '
        resources.ApplyResources(Me.cbSprache, "cbSprache")
        Me.cbSprache.ForeColor = System.Drawing.Color.Red
        Me.cbSprache.FormattingEnabled = True
        Me.cbSprache.Items.AddRange(New Object() {resources.GetString("cbSprache.Items"), resources.GetString("cbSprache.Items1"), resources.GetString("cbSprache.Items2"), resources.GetString("cbSprache.Items3"), resources.GetString("cbSprache.Items4")})
        Me.cbSprache.Name = "cbSprache"
        '
        'btnSupport
        '
        resources.ApplyResources(Me.btnSupport, "btnSupport")
        Me.btnSupport.FlatAppearance.BorderSize = 0
        Me.btnSupport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnSupport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnSupport.ForeColor = System.Drawing.Color.White
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.cbDimensions)
        Me.Controls.Add(Me.gbColumns)
        Me.Controls.Add(Me.gbLayerSelect)
        Me.Controls.Add(Me.cbComponent)
        Me.Controls.Add(Me.rbCritical)
        Me.Controls.Add(Me.rbEnvelope)
        Me.Controls.Add(Me.rbCase)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tcMain)
        Me.Controls.Add(Me.PanelExpand)
        Me.Controls.Add(Me.gbLayers)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.BtnSet)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "frmMain"
        CType(Me.GridReinfParams, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvReinfConstr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSlabOptions.ResumeLayout(False)
        Me.gbLayers.ResumeLayout(False)
        Me.gbLayers.PerformLayout()
        Me.gbxReinfParams.ResumeLayout(False)
        Me.gbxReinfParams.PerformLayout()
        CType(Me.NudCover, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbBaseReinf.ResumeLayout(False)
        Me.tcBaseReinf.ResumeLayout(False)
        Me.tpBaseAllLayers.ResumeLayout(False)
        Me.tpBaseAllLayers.PerformLayout()
        CType(Me.nudSAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBasexDirection.ResumeLayout(False)
        Me.tpBasexDirection.PerformLayout()
        CType(Me.nudSxDirection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDxDirection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBaseyDirection.ResumeLayout(False)
        Me.tpBaseyDirection.PerformLayout()
        CType(Me.nudSyDirection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDyDirection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBaseTopReinf.ResumeLayout(False)
        Me.tpBaseTopReinf.PerformLayout()
        CType(Me.nudSTopReinf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDTopReinf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBaseBottomReinf.ResumeLayout(False)
        Me.tpBaseBottomReinf.PerformLayout()
        CType(Me.nudSBottomReinf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDBottomReinf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBasexTop.ResumeLayout(False)
        Me.tpBasexTop.PerformLayout()
        CType(Me.nudSxTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDxTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBasexBottom.ResumeLayout(False)
        Me.tpBasexBottom.PerformLayout()
        CType(Me.nudSxBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDxBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBaseyTop.ResumeLayout(False)
        Me.tpBaseyTop.PerformLayout()
        CType(Me.nudSyTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDyTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBaseYBottom.ResumeLayout(False)
        Me.tpBaseYBottom.PerformLayout()
        CType(Me.nudSyBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDyBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nudMaxIt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelExpand.ResumeLayout(False)
        Me.tcMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.gbLayerSelect.ResumeLayout(False)
        Me.gbLayerSelect.PerformLayout()
        Me.gbColumns.ResumeLayout(False)
        Me.gbColumns.PerformLayout()
        CType(Me.nudBs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
