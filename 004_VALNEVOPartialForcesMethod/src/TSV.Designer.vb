<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TSV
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TSV))
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.chrForces = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.trvLoad = New System.Windows.Forms.TreeView()
        Me.tsTSV = New System.Windows.Forms.ToolStrip()
        Me.tsPrint = New System.Windows.Forms.ToolStripLabel()
        Me.tsPrintAll = New System.Windows.Forms.ToolStripLabel()
        Me.tsFilter = New System.Windows.Forms.ToolStripButton()
        Me.tsAll = New System.Windows.Forms.ToolStripButton()
        Me.tsElements = New System.Windows.Forms.ToolStripComboBox()
        Me.tsCritical = New System.Windows.Forms.ToolStripLabel()
        Me.tsThreshold = New System.Windows.Forms.ToolStripTextBox()
        Me.tsTable = New System.Windows.Forms.ToolStripButton()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
        Me.chrExploit = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.gbxPosOnBeam = New System.Windows.Forms.GroupBox()
        Me.tbxPosX = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picHandler = New System.Windows.Forms.PictureBox()
        Me.dgvTSV = New System.Windows.Forms.DataGridView()
        Me.picCrossSection = New System.Windows.Forms.PictureBox()
        Me.gbResults = New System.Windows.Forms.GroupBox()
        Me.gbLoads = New System.Windows.Forms.GroupBox()
        Me.gbLoadCase = New System.Windows.Forms.GroupBox()
        Me.gbCrossSection = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.btnSupport = New System.Windows.Forms.Button()
        CType(Me.chrForces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsTSV.SuspendLayout()
        CType(Me.chrExploit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxPosOnBeam.SuspendLayout()
        CType(Me.picHandler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTSV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCrossSection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbResults.SuspendLayout()
        Me.gbLoads.SuspendLayout()
        Me.gbLoadCase.SuspendLayout()
        Me.gbCrossSection.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chrForces
        '
        Me.chrForces.BorderlineColor = System.Drawing.Color.Black
        Me.chrForces.BorderlineWidth = 2
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisX.LabelStyle.IsEndLabelVisible = False
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea1.Name = "ChartArea1"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 78.00635!
        ChartArea1.Position.Width = 94.0!
        ChartArea1.Position.Y = 3.0!
        Me.chrForces.ChartAreas.Add(ChartArea1)
        Me.chrForces.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.AutoFitMinFontSize = 5
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Font = New System.Drawing.Font("Arial", 8.0!)
        Legend1.IsDockedInsideChartArea = False
        Legend1.IsTextAutoFit = False
        Legend1.ItemColumnSpacing = 5
        Legend1.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
        Legend1.MaximumAutoSize = 10.0!
        Legend1.Name = "Legend1"
        Legend1.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Wide
        Me.chrForces.Legends.Add(Legend1)
        Me.chrForces.Location = New System.Drawing.Point(3, 18)
        Me.chrForces.Name = "chrForces"
        Me.chrForces.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Me.chrForces.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(244, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(114, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(190, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(11, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(107, Byte), Integer), CType(CType(14, Byte), Integer), CType(CType(248, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(39, Byte), Integer))}
        Me.chrForces.Size = New System.Drawing.Size(397, 180)
        Me.chrForces.TabIndex = 8
        Me.chrForces.Text = "Chart1"
        '
        'trvLoad
        '
        Me.trvLoad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.trvLoad.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.trvLoad.Location = New System.Drawing.Point(12, 20)
        Me.trvLoad.Name = "trvLoad"
        Me.trvLoad.Size = New System.Drawing.Size(198, 160)
        Me.trvLoad.TabIndex = 11
        '
        'tsTSV
        '
        Me.tsTSV.AutoSize = False
        Me.tsTSV.BackColor = System.Drawing.Color.White
        Me.tsTSV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsTSV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsTSV.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsTSV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsPrint, Me.tsPrintAll, Me.tsFilter, Me.tsAll, Me.tsElements, Me.tsCritical, Me.tsThreshold, Me.tsTable})
        Me.tsTSV.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tsTSV.Location = New System.Drawing.Point(0, 123)
        Me.tsTSV.Name = "tsTSV"
        Me.tsTSV.Padding = New System.Windows.Forms.Padding(0)
        Me.tsTSV.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsTSV.Size = New System.Drawing.Size(857, 40)
        Me.tsTSV.TabIndex = 20
        Me.tsTSV.Text = "ToolStrip1"
        '
        'tsPrint
        '
        Me.tsPrint.BackColor = System.Drawing.Color.Red
        Me.tsPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsPrint.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.tsPrint.ForeColor = System.Drawing.Color.White
        Me.tsPrint.Margin = New System.Windows.Forms.Padding(2)
        Me.tsPrint.Name = "tsPrint"
        Me.tsPrint.Padding = New System.Windows.Forms.Padding(15, 0, 15, 0)
        Me.tsPrint.Size = New System.Drawing.Size(70, 36)
        Me.tsPrint.Text = "Print"
        Me.tsPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'tsPrintAll
        '
        Me.tsPrintAll.BackColor = System.Drawing.Color.Red
        Me.tsPrintAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsPrintAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsPrintAll.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.tsPrintAll.ForeColor = System.Drawing.Color.White
        Me.tsPrintAll.Margin = New System.Windows.Forms.Padding(2)
        Me.tsPrintAll.Name = "tsPrintAll"
        Me.tsPrintAll.Padding = New System.Windows.Forms.Padding(15, 0, 15, 0)
        Me.tsPrintAll.Size = New System.Drawing.Size(90, 36)
        Me.tsPrintAll.Text = "Print all"
        '
        'tsFilter
        '
        Me.tsFilter.BackColor = System.Drawing.Color.Red
        Me.tsFilter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsFilter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsFilter.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tsFilter.Image = Global.VALNEVO.PartialForcesMethod.My.Resources.Resources.filter1
        Me.tsFilter.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsFilter.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.tsFilter.Name = "tsFilter"
        Me.tsFilter.Padding = New System.Windows.Forms.Padding(15, 0, 15, 0)
        Me.tsFilter.Size = New System.Drawing.Size(54, 40)
        Me.tsFilter.Text = "ToolStripButton1"
        '
        'tsAll
        '
        Me.tsAll.BackColor = System.Drawing.Color.Red
        Me.tsAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsAll.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tsAll.Image = Global.VALNEVO.PartialForcesMethod.My.Resources.Resources.all_transp
        Me.tsAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsAll.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.tsAll.MergeIndex = 0
        Me.tsAll.Name = "tsAll"
        Me.tsAll.Padding = New System.Windows.Forms.Padding(15, 0, 15, 0)
        Me.tsAll.Size = New System.Drawing.Size(53, 40)
        Me.tsAll.Text = "ToolStripButton1"
        '
        'tsElements
        '
        Me.tsElements.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.tsElements.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tsElements.Margin = New System.Windows.Forms.Padding(35, 2, 2, 3)
        Me.tsElements.Name = "tsElements"
        Me.tsElements.Size = New System.Drawing.Size(250, 35)
        '
        'tsCritical
        '
        Me.tsCritical.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tsCritical.ForeColor = System.Drawing.Color.Black
        Me.tsCritical.Margin = New System.Windows.Forms.Padding(35, 1, 1, 2)
        Me.tsCritical.Name = "tsCritical"
        Me.tsCritical.Size = New System.Drawing.Size(45, 37)
        Me.tsCritical.Text = "Critical"
        '
        'tsThreshold
        '
        Me.tsThreshold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsThreshold.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tsThreshold.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.tsThreshold.Name = "tsThreshold"
        Me.tsThreshold.Size = New System.Drawing.Size(50, 34)
        Me.tsThreshold.Text = "1"
        Me.tsThreshold.ToolTipText = "Threshold"
        '
        'tsTable
        '
        Me.tsTable.BackColor = System.Drawing.Color.Red
        Me.tsTable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsTable.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tsTable.Image = Global.VALNEVO.PartialForcesMethod.My.Resources.Resources.table
        Me.tsTable.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsTable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsTable.Margin = New System.Windows.Forms.Padding(2)
        Me.tsTable.MergeIndex = 0
        Me.tsTable.Name = "tsTable"
        Me.tsTable.Padding = New System.Windows.Forms.Padding(15)
        Me.tsTable.Size = New System.Drawing.Size(53, 36)
        Me.tsTable.Text = "ToolStripButton1"
        '
        'PrintDocument
        '
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'PrintPreviewDialog
        '
        Me.PrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog.Enabled = True
        Me.PrintPreviewDialog.Icon = CType(resources.GetObject("PrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog.Name = "PrintPreviewDialog"
        Me.PrintPreviewDialog.Visible = False
        '
        'chrExploit
        '
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea2.Name = "ChartArea1"
        Me.chrExploit.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.chrExploit.Legends.Add(Legend2)
        Me.chrExploit.Location = New System.Drawing.Point(6, 20)
        Me.chrExploit.Name = "chrExploit"
        Me.chrExploit.Size = New System.Drawing.Size(311, 139)
        Me.chrExploit.TabIndex = 9
        Me.chrExploit.Text = "Chart1"
        '
        'gbxPosOnBeam
        '
        Me.gbxPosOnBeam.Controls.Add(Me.tbxPosX)
        Me.gbxPosOnBeam.Controls.Add(Me.Label1)
        Me.gbxPosOnBeam.Controls.Add(Me.picHandler)
        Me.gbxPosOnBeam.Controls.Add(Me.chrExploit)
        Me.gbxPosOnBeam.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbxPosOnBeam.Location = New System.Drawing.Point(418, 359)
        Me.gbxPosOnBeam.Name = "gbxPosOnBeam"
        Me.gbxPosOnBeam.Size = New System.Drawing.Size(430, 201)
        Me.gbxPosOnBeam.TabIndex = 21
        Me.gbxPosOnBeam.TabStop = False
        Me.gbxPosOnBeam.Text = "Get Position on Beam"
        '
        'tbxPosX
        '
        Me.tbxPosX.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxPosX.Location = New System.Drawing.Point(62, 167)
        Me.tbxPosX.Name = "tbxPosX"
        Me.tbxPosX.Size = New System.Drawing.Size(100, 22)
        Me.tbxPosX.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(7, 170)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "x [m] = "
        '
        'picHandler
        '
        Me.picHandler.Dock = System.Windows.Forms.DockStyle.Top
        Me.picHandler.Location = New System.Drawing.Point(3, 18)
        Me.picHandler.Name = "picHandler"
        Me.picHandler.Size = New System.Drawing.Size(424, 139)
        Me.picHandler.TabIndex = 10
        Me.picHandler.TabStop = False
        '
        'dgvTSV
        '
        Me.dgvTSV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvTSV.BackgroundColor = System.Drawing.Color.White
        Me.dgvTSV.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Roboto", 9.0!)
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTSV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvTSV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTSV.Location = New System.Drawing.Point(10, 20)
        Me.dgvTSV.Name = "dgvTSV"
        Me.dgvTSV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Roboto", 9.0!)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTSV.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvTSV.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvTSV.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvTSV.Size = New System.Drawing.Size(414, 166)
        Me.dgvTSV.TabIndex = 22
        '
        'picCrossSection
        '
        Me.picCrossSection.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.picCrossSection.Location = New System.Drawing.Point(10, 20)
        Me.picCrossSection.Name = "picCrossSection"
        Me.picCrossSection.Size = New System.Drawing.Size(160, 160)
        Me.picCrossSection.TabIndex = 0
        Me.picCrossSection.TabStop = False
        '
        'gbResults
        '
        Me.gbResults.BackColor = System.Drawing.Color.White
        Me.gbResults.Controls.Add(Me.dgvTSV)
        Me.gbResults.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbResults.Location = New System.Drawing.Point(418, 161)
        Me.gbResults.Name = "gbResults"
        Me.gbResults.Size = New System.Drawing.Size(430, 192)
        Me.gbResults.TabIndex = 22
        Me.gbResults.TabStop = False
        '
        'gbLoads
        '
        Me.gbLoads.Controls.Add(Me.chrForces)
        Me.gbLoads.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbLoads.Location = New System.Drawing.Point(10, 359)
        Me.gbLoads.Name = "gbLoads"
        Me.gbLoads.Size = New System.Drawing.Size(403, 201)
        Me.gbLoads.TabIndex = 23
        Me.gbLoads.TabStop = False
        '
        'gbLoadCase
        '
        Me.gbLoadCase.Controls.Add(Me.trvLoad)
        Me.gbLoadCase.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbLoadCase.Location = New System.Drawing.Point(10, 161)
        Me.gbLoadCase.Name = "gbLoadCase"
        Me.gbLoadCase.Size = New System.Drawing.Size(220, 192)
        Me.gbLoadCase.TabIndex = 24
        Me.gbLoadCase.TabStop = False
        '
        'gbCrossSection
        '
        Me.gbCrossSection.Controls.Add(Me.picCrossSection)
        Me.gbCrossSection.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbCrossSection.Location = New System.Drawing.Point(236, 161)
        Me.gbCrossSection.Name = "gbCrossSection"
        Me.gbCrossSection.Size = New System.Drawing.Size(176, 192)
        Me.gbCrossSection.TabIndex = 25
        Me.gbCrossSection.TabStop = False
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
        Me.Panel3.Size = New System.Drawing.Size(857, 44)
        Me.Panel3.TabIndex = 80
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
        Me.Panel4.Size = New System.Drawing.Size(857, 79)
        Me.Panel4.TabIndex = 81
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
        Me.cbSprache.Items.AddRange(New Object() {"DE", "FR", "IT", "EN"})
        Me.cbSprache.Location = New System.Drawing.Point(780, 11)
        Me.cbSprache.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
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
        Me.btnSupport.Location = New System.Drawing.Point(80, 0)
        Me.btnSupport.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.Padding = New System.Windows.Forms.Padding(16, 0, 16, 0)
        Me.btnSupport.Size = New System.Drawing.Size(108, 44)
        Me.btnSupport.TabIndex = 5
        Me.btnSupport.Text = "Support"
        Me.btnSupport.UseVisualStyleBackColor = True
        '
        'TSV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(857, 160)
        Me.Controls.Add(Me.tsTSV)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.gbCrossSection)
        Me.Controls.Add(Me.gbLoadCase)
        Me.Controls.Add(Me.gbLoads)
        Me.Controls.Add(Me.gbResults)
        Me.Controls.Add(Me.gbxPosOnBeam)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TSV"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TSV Welravik GmbH"
        CType(Me.chrForces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsTSV.ResumeLayout(False)
        Me.tsTSV.PerformLayout()
        CType(Me.chrExploit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxPosOnBeam.ResumeLayout(False)
        Me.gbxPosOnBeam.PerformLayout()
        CType(Me.picHandler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTSV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCrossSection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbResults.ResumeLayout(False)
        Me.gbLoads.ResumeLayout(False)
        Me.gbLoadCase.ResumeLayout(False)
        Me.gbCrossSection.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#Region "Elements"
    Friend WithEvents picCrossSection As System.Windows.Forms.PictureBox
    Friend WithEvents chrForces As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents picHandler As System.Windows.Forms.PictureBox
    Friend WithEvents trvLoad As System.Windows.Forms.TreeView
    Friend WithEvents tsTSV As System.Windows.Forms.ToolStrip
    Friend WithEvents tsPrint As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents tsPrintAll As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsElements As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsCritical As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsThreshold As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents chrExploit As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents gbxPosOnBeam As System.Windows.Forms.GroupBox
    Friend WithEvents tbxPosX As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvTSV As System.Windows.Forms.DataGridView
    Friend WithEvents tsFilter As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsTable As System.Windows.Forms.ToolStripButton
    Friend WithEvents gbResults As System.Windows.Forms.GroupBox
    Friend WithEvents gbLoads As System.Windows.Forms.GroupBox
    Friend WithEvents gbLoadCase As System.Windows.Forms.GroupBox
    Friend WithEvents gbCrossSection As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnInfo As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents cbSprache As ComboBox
    Friend WithEvents btnSupport As Button
#End Region

End Class
