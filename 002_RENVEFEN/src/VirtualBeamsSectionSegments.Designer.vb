Partial Class VirtualBeamsSectionSegments
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VirtualBeamsSectionSegments))
        Me.pbProgress = New System.Windows.Forms.ProgressBar()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.btnSAVE = New System.Windows.Forms.Button()
        Me.BtnSet = New System.Windows.Forms.Button()
        Me.TabPageVirtualBeams = New System.Windows.Forms.TabPage()
        Me.gbOtherSettings = New System.Windows.Forms.GroupBox()
        Me.ComboBoxVB = New System.Windows.Forms.ComboBox()
        Me.CbxDeleteAllVB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInnerDomains = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RDB_overwriteVB = New System.Windows.Forms.RadioButton()
        Me.RDB_duplicateVB = New System.Windows.Forms.RadioButton()
        Me.GroupBoxSetVB = New System.Windows.Forms.GroupBox()
        Me.RDB_VB_setVBgroupesVertical = New System.Windows.Forms.RadioButton()
        Me.RDB_VB_setVBseparately = New System.Windows.Forms.RadioButton()
        Me.RDB_VB_setVBgroupes = New System.Windows.Forms.RadioButton()
        Me.lbl_VB_progress_info = New System.Windows.Forms.Label()
        Me.GroupBoxVBSelection = New System.Windows.Forms.GroupBox()
        Me.btnSelectionVB = New System.Windows.Forms.Button()
        Me.RDB_VB_selection2 = New System.Windows.Forms.RadioButton()
        Me.RDB_VB_selection1 = New System.Windows.Forms.RadioButton()
        Me.TabControlVBorSEG = New System.Windows.Forms.TabControl()
        Me.TabPageSectionSegments = New System.Windows.Forms.TabPage()
        Me.GroupBoxSEGWallsSelection = New System.Windows.Forms.GroupBox()
        Me.BtnSelectionWalls = New System.Windows.Forms.Button()
        Me.RDB_SEGWalls_selection2 = New System.Windows.Forms.RadioButton()
        Me.RDB_SEGWalls_selection1 = New System.Windows.Forms.RadioButton()
        Me.gpbPosition = New System.Windows.Forms.GroupBox()
        Me.lblAbstand = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblAnzahl = New System.Windows.Forms.Label()
        Me.tbRasterAbstand = New System.Windows.Forms.TextBox()
        Me.rbCM = New System.Windows.Forms.RadioButton()
        Me.rbAnzahl = New System.Windows.Forms.RadioButton()
        Me.cbRaster = New System.Windows.Forms.CheckBox()
        Me.rbnCMeters = New System.Windows.Forms.RadioButton()
        Me.rbnPercentage = New System.Windows.Forms.RadioButton()
        Me.tbxPosition = New System.Windows.Forms.TextBox()
        Me.gpbSectionType = New System.Windows.Forms.GroupBox()
        Me.rbnTypeParallel = New System.Windows.Forms.RadioButton()
        Me.rbnTypeHorizontal = New System.Windows.Forms.RadioButton()
        Me.gpbPrefix = New System.Windows.Forms.GroupBox()
        Me.rbtID = New System.Windows.Forms.RadioButton()
        Me.rbtName = New System.Windows.Forms.RadioButton()
        Me.tbxPrefix = New System.Windows.Forms.TextBox()
        Me.gpbSectionLocation = New System.Windows.Forms.GroupBox()
        Me.rbnLocationWidth = New System.Windows.Forms.RadioButton()
        Me.rbnLocationLowest = New System.Windows.Forms.RadioButton()
        Me.BtnSTOP = New System.Windows.Forms.Button()
        Me.TabControlWallSlab = New System.Windows.Forms.TabControl()
        Me.TabPageWalls = New System.Windows.Forms.TabPage()
        Me.TabPageSlabs = New System.Windows.Forms.TabPage()
        Me.tpSectionSegment = New System.Windows.Forms.TabControl()
        Me.tpSectionSegments = New System.Windows.Forms.TabPage()
        Me.GbxPosition = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TbxOffset = New System.Windows.Forms.TextBox()
        Me.GroupBoxSEGSlabsSelection = New System.Windows.Forms.GroupBox()
        Me.BtnSelectionSlabs = New System.Windows.Forms.Button()
        Me.RDB_Slabs_selection2 = New System.Windows.Forms.RadioButton()
        Me.RDB_Slabs_selection1 = New System.Windows.Forms.RadioButton()
        Me.lblHinweis = New System.Windows.Forms.Label()
        Me.GbxProperties = New System.Windows.Forms.GroupBox()
        Me.CbxSegWalls = New System.Windows.Forms.ComboBox()
        Me.BtnShowOnlyVisible = New System.Windows.Forms.Button()
        Me.GbxPrefix = New System.Windows.Forms.GroupBox()
        Me.TbxSlabs = New System.Windows.Forms.TextBox()
        Me.CbxDeleteAllSEG = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.btnSupport = New System.Windows.Forms.Button()
        Me.TabPageVirtualBeams.SuspendLayout()
        Me.gbOtherSettings.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBoxSetVB.SuspendLayout()
        Me.GroupBoxVBSelection.SuspendLayout()
        Me.TabControlVBorSEG.SuspendLayout()
        Me.TabPageSectionSegments.SuspendLayout()
        Me.GroupBoxSEGWallsSelection.SuspendLayout()
        Me.gpbPosition.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gpbSectionType.SuspendLayout()
        Me.gpbPrefix.SuspendLayout()
        Me.gpbSectionLocation.SuspendLayout()
        Me.TabControlWallSlab.SuspendLayout()
        Me.TabPageWalls.SuspendLayout()
        Me.TabPageSlabs.SuspendLayout()
        Me.tpSectionSegment.SuspendLayout()
        Me.tpSectionSegments.SuspendLayout()
        Me.GbxPosition.SuspendLayout()
        Me.GroupBoxSEGSlabsSelection.SuspendLayout()
        Me.GbxProperties.SuspendLayout()
        Me.GbxPrefix.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbProgress
        '
        Me.pbProgress.Location = New System.Drawing.Point(142, 597)
        Me.pbProgress.Margin = New System.Windows.Forms.Padding(4)
        Me.pbProgress.Name = "pbProgress"
        Me.pbProgress.Size = New System.Drawing.Size(197, 27)
        Me.pbProgress.TabIndex = 7
        Me.pbProgress.Visible = False
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTime.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(6, 612)
        Me.lblTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(38, 13)
        Me.lblTime.TabIndex = 8
        Me.lblTime.Text = "Label2"
        Me.lblTime.Visible = False
        '
        'btnSAVE
        '
        Me.btnSAVE.BackColor = System.Drawing.Color.Red
        Me.btnSAVE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSAVE.FlatAppearance.BorderColor = System.Drawing.Color.DarkRed
        Me.btnSAVE.FlatAppearance.BorderSize = 0
        Me.btnSAVE.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnSAVE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSAVE.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSAVE.ForeColor = System.Drawing.Color.White
        Me.btnSAVE.Location = New System.Drawing.Point(368, 589)
        Me.btnSAVE.Name = "btnSAVE"
        Me.btnSAVE.Size = New System.Drawing.Size(105, 36)
        Me.btnSAVE.TabIndex = 54
        Me.btnSAVE.Text = "Enregistrer"
        Me.btnSAVE.UseVisualStyleBackColor = False
        '
        'BtnSet
        '
        Me.BtnSet.BackColor = System.Drawing.Color.Red
        Me.BtnSet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnSet.FlatAppearance.BorderSize = 0
        Me.BtnSet.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.BtnSet.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.BtnSet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSet.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.BtnSet.ForeColor = System.Drawing.Color.White
        Me.BtnSet.Location = New System.Drawing.Point(480, 589)
        Me.BtnSet.Name = "BtnSet"
        Me.BtnSet.Size = New System.Drawing.Size(105, 36)
        Me.BtnSet.TabIndex = 56
        Me.BtnSet.Text = "Set"
        Me.BtnSet.UseVisualStyleBackColor = False
        '
        'TabPageVirtualBeams
        '
        Me.TabPageVirtualBeams.Controls.Add(Me.gbOtherSettings)
        Me.TabPageVirtualBeams.Controls.Add(Me.GroupBox3)
        Me.TabPageVirtualBeams.Controls.Add(Me.GroupBoxSetVB)
        Me.TabPageVirtualBeams.Controls.Add(Me.lbl_VB_progress_info)
        Me.TabPageVirtualBeams.Controls.Add(Me.GroupBoxVBSelection)
        Me.TabPageVirtualBeams.Location = New System.Drawing.Point(4, 48)
        Me.TabPageVirtualBeams.Name = "TabPageVirtualBeams"
        Me.TabPageVirtualBeams.Size = New System.Drawing.Size(558, 352)
        Me.TabPageVirtualBeams.TabIndex = 2
        Me.TabPageVirtualBeams.Text = "Virtual beams"
        Me.TabPageVirtualBeams.UseVisualStyleBackColor = True
        '
        'gbOtherSettings
        '
        Me.gbOtherSettings.BackColor = System.Drawing.Color.Transparent
        Me.gbOtherSettings.Controls.Add(Me.ComboBoxVB)
        Me.gbOtherSettings.Controls.Add(Me.CbxDeleteAllVB)
        Me.gbOtherSettings.Controls.Add(Me.CheckBoxInnerDomains)
        Me.gbOtherSettings.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbOtherSettings.Location = New System.Drawing.Point(194, 121)
        Me.gbOtherSettings.Margin = New System.Windows.Forms.Padding(4)
        Me.gbOtherSettings.Name = "gbOtherSettings"
        Me.gbOtherSettings.Padding = New System.Windows.Forms.Padding(4)
        Me.gbOtherSettings.Size = New System.Drawing.Size(360, 113)
        Me.gbOtherSettings.TabIndex = 21
        Me.gbOtherSettings.TabStop = False
        '
        'ComboBoxVB
        '
        Me.ComboBoxVB.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.ComboBoxVB.FormattingEnabled = True
        Me.ComboBoxVB.Items.AddRange(New Object() {"center line", "straigth line"})
        Me.ComboBoxVB.Location = New System.Drawing.Point(7, 16)
        Me.ComboBoxVB.Name = "ComboBoxVB"
        Me.ComboBoxVB.Size = New System.Drawing.Size(288, 22)
        Me.ComboBoxVB.TabIndex = 19
        '
        'CbxDeleteAllVB
        '
        Me.CbxDeleteAllVB.AutoSize = True
        Me.CbxDeleteAllVB.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.CbxDeleteAllVB.Location = New System.Drawing.Point(7, 89)
        Me.CbxDeleteAllVB.Name = "CbxDeleteAllVB"
        Me.CbxDeleteAllVB.Size = New System.Drawing.Size(278, 18)
        Me.CbxDeleteAllVB.TabIndex = 18
        Me.CbxDeleteAllVB.Text = "delete all existing virtual beams before starting"
        Me.CbxDeleteAllVB.UseVisualStyleBackColor = True
        '
        'CheckBoxInnerDomains
        '
        Me.CheckBoxInnerDomains.Checked = True
        Me.CheckBoxInnerDomains.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxInnerDomains.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.CheckBoxInnerDomains.Location = New System.Drawing.Point(7, 50)
        Me.CheckBoxInnerDomains.Name = "CheckBoxInnerDomains"
        Me.CheckBoxInnerDomains.Size = New System.Drawing.Size(288, 33)
        Me.CheckBoxInnerDomains.TabIndex = 20
        Me.CheckBoxInnerDomains.Text = "inclure domaines intérieurs dans définition des poutres virtuelles"
        Me.CheckBoxInnerDomains.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RDB_overwriteVB)
        Me.GroupBox3.Controls.Add(Me.RDB_duplicateVB)
        Me.GroupBox3.Location = New System.Drawing.Point(281, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(273, 103)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'RDB_overwriteVB
        '
        Me.RDB_overwriteVB.AutoSize = True
        Me.RDB_overwriteVB.Checked = True
        Me.RDB_overwriteVB.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RDB_overwriteVB.Location = New System.Drawing.Point(7, 22)
        Me.RDB_overwriteVB.Margin = New System.Windows.Forms.Padding(4)
        Me.RDB_overwriteVB.Name = "RDB_overwriteVB"
        Me.RDB_overwriteVB.Size = New System.Drawing.Size(196, 18)
        Me.RDB_overwriteVB.TabIndex = 0
        Me.RDB_overwriteVB.TabStop = True
        Me.RDB_overwriteVB.Text = "overwrite existing virtual beams"
        Me.RDB_overwriteVB.UseVisualStyleBackColor = True
        '
        'RDB_duplicateVB
        '
        Me.RDB_duplicateVB.AutoSize = True
        Me.RDB_duplicateVB.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RDB_duplicateVB.Location = New System.Drawing.Point(7, 48)
        Me.RDB_duplicateVB.Margin = New System.Windows.Forms.Padding(4)
        Me.RDB_duplicateVB.Name = "RDB_duplicateVB"
        Me.RDB_duplicateVB.Size = New System.Drawing.Size(152, 18)
        Me.RDB_duplicateVB.TabIndex = 1
        Me.RDB_duplicateVB.Text = "duplicate virtual beams"
        Me.RDB_duplicateVB.UseVisualStyleBackColor = True
        '
        'GroupBoxSetVB
        '
        Me.GroupBoxSetVB.Controls.Add(Me.RDB_VB_setVBgroupesVertical)
        Me.GroupBoxSetVB.Controls.Add(Me.RDB_VB_setVBseparately)
        Me.GroupBoxSetVB.Controls.Add(Me.RDB_VB_setVBgroupes)
        Me.GroupBoxSetVB.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.GroupBoxSetVB.Location = New System.Drawing.Point(11, 11)
        Me.GroupBoxSetVB.Name = "GroupBoxSetVB"
        Me.GroupBoxSetVB.Size = New System.Drawing.Size(264, 103)
        Me.GroupBoxSetVB.TabIndex = 18
        Me.GroupBoxSetVB.TabStop = False
        Me.GroupBoxSetVB.Text = "Set virtual beams"
        '
        'RDB_VB_setVBgroupesVertical
        '
        Me.RDB_VB_setVBgroupesVertical.AutoSize = True
        Me.RDB_VB_setVBgroupesVertical.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RDB_VB_setVBgroupesVertical.Location = New System.Drawing.Point(8, 22)
        Me.RDB_VB_setVBgroupesVertical.Margin = New System.Windows.Forms.Padding(4)
        Me.RDB_VB_setVBgroupesVertical.Name = "RDB_VB_setVBgroupesVertical"
        Me.RDB_VB_setVBgroupesVertical.Size = New System.Drawing.Size(139, 18)
        Me.RDB_VB_setVBgroupesVertical.TabIndex = 2
        Me.RDB_VB_setVBgroupesVertical.TabStop = True
        Me.RDB_VB_setVBgroupesVertical.Text = "group walls vertically"
        Me.RDB_VB_setVBgroupesVertical.UseVisualStyleBackColor = True
        '
        'RDB_VB_setVBseparately
        '
        Me.RDB_VB_setVBseparately.AutoSize = True
        Me.RDB_VB_setVBseparately.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RDB_VB_setVBseparately.Location = New System.Drawing.Point(8, 74)
        Me.RDB_VB_setVBseparately.Margin = New System.Windows.Forms.Padding(4)
        Me.RDB_VB_setVBseparately.Name = "RDB_VB_setVBseparately"
        Me.RDB_VB_setVBseparately.Size = New System.Drawing.Size(153, 18)
        Me.RDB_VB_setVBseparately.TabIndex = 0
        Me.RDB_VB_setVBseparately.Text = "for each wall separately"
        Me.RDB_VB_setVBseparately.UseVisualStyleBackColor = True
        '
        'RDB_VB_setVBgroupes
        '
        Me.RDB_VB_setVBgroupes.AutoSize = True
        Me.RDB_VB_setVBgroupes.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RDB_VB_setVBgroupes.Location = New System.Drawing.Point(8, 48)
        Me.RDB_VB_setVBgroupes.Margin = New System.Windows.Forms.Padding(4)
        Me.RDB_VB_setVBgroupes.Name = "RDB_VB_setVBgroupes"
        Me.RDB_VB_setVBgroupes.Size = New System.Drawing.Size(155, 18)
        Me.RDB_VB_setVBgroupes.TabIndex = 1
        Me.RDB_VB_setVBgroupes.Text = "group walls horizontally"
        Me.RDB_VB_setVBgroupes.UseVisualStyleBackColor = True
        '
        'lbl_VB_progress_info
        '
        Me.lbl_VB_progress_info.AutoSize = True
        Me.lbl_VB_progress_info.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_VB_progress_info.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_VB_progress_info.Location = New System.Drawing.Point(11, 397)
        Me.lbl_VB_progress_info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_VB_progress_info.Name = "lbl_VB_progress_info"
        Me.lbl_VB_progress_info.Size = New System.Drawing.Size(181, 19)
        Me.lbl_VB_progress_info.TabIndex = 17
        Me.lbl_VB_progress_info.Text = "Setting virtual beams..."
        Me.lbl_VB_progress_info.Visible = False
        '
        'GroupBoxVBSelection
        '
        Me.GroupBoxVBSelection.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxVBSelection.Controls.Add(Me.btnSelectionVB)
        Me.GroupBoxVBSelection.Controls.Add(Me.RDB_VB_selection2)
        Me.GroupBoxVBSelection.Controls.Add(Me.RDB_VB_selection1)
        Me.GroupBoxVBSelection.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.GroupBoxVBSelection.Location = New System.Drawing.Point(11, 121)
        Me.GroupBoxVBSelection.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxVBSelection.Name = "GroupBoxVBSelection"
        Me.GroupBoxVBSelection.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxVBSelection.Size = New System.Drawing.Size(175, 113)
        Me.GroupBoxVBSelection.TabIndex = 15
        Me.GroupBoxVBSelection.TabStop = False
        Me.GroupBoxVBSelection.Text = "Wall selection"
        '
        'btnSelectionVB
        '
        Me.btnSelectionVB.BackColor = System.Drawing.Color.Red
        Me.btnSelectionVB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelectionVB.FlatAppearance.BorderSize = 0
        Me.btnSelectionVB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnSelectionVB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnSelectionVB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectionVB.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSelectionVB.ForeColor = System.Drawing.Color.White
        Me.btnSelectionVB.Location = New System.Drawing.Point(6, 71)
        Me.btnSelectionVB.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSelectionVB.Name = "btnSelectionVB"
        Me.btnSelectionVB.Size = New System.Drawing.Size(111, 34)
        Me.btnSelectionVB.TabIndex = 20
        Me.btnSelectionVB.Text = "Select "
        Me.btnSelectionVB.UseVisualStyleBackColor = False
        '
        'RDB_VB_selection2
        '
        Me.RDB_VB_selection2.AutoSize = True
        Me.RDB_VB_selection2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RDB_VB_selection2.Location = New System.Drawing.Point(8, 44)
        Me.RDB_VB_selection2.Margin = New System.Windows.Forms.Padding(4)
        Me.RDB_VB_selection2.Name = "RDB_VB_selection2"
        Me.RDB_VB_selection2.Size = New System.Drawing.Size(95, 18)
        Me.RDB_VB_selection2.TabIndex = 1
        Me.RDB_VB_selection2.Text = "only selected"
        Me.RDB_VB_selection2.UseVisualStyleBackColor = True
        '
        'RDB_VB_selection1
        '
        Me.RDB_VB_selection1.AutoSize = True
        Me.RDB_VB_selection1.Checked = True
        Me.RDB_VB_selection1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RDB_VB_selection1.Location = New System.Drawing.Point(8, 17)
        Me.RDB_VB_selection1.Margin = New System.Windows.Forms.Padding(4)
        Me.RDB_VB_selection1.Name = "RDB_VB_selection1"
        Me.RDB_VB_selection1.Size = New System.Drawing.Size(69, 18)
        Me.RDB_VB_selection1.TabIndex = 0
        Me.RDB_VB_selection1.TabStop = True
        Me.RDB_VB_selection1.Text = "all walls"
        Me.RDB_VB_selection1.UseVisualStyleBackColor = True
        '
        'TabControlVBorSEG
        '
        Me.TabControlVBorSEG.Controls.Add(Me.TabPageSectionSegments)
        Me.TabControlVBorSEG.Controls.Add(Me.TabPageVirtualBeams)
        Me.TabControlVBorSEG.Font = New System.Drawing.Font("Roboto", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TabControlVBorSEG.ItemSize = New System.Drawing.Size(280, 44)
        Me.TabControlVBorSEG.Location = New System.Drawing.Point(3, 3)
        Me.TabControlVBorSEG.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControlVBorSEG.Multiline = True
        Me.TabControlVBorSEG.Name = "TabControlVBorSEG"
        Me.TabControlVBorSEG.Padding = New System.Drawing.Point(0, 0)
        Me.TabControlVBorSEG.SelectedIndex = 0
        Me.TabControlVBorSEG.Size = New System.Drawing.Size(566, 404)
        Me.TabControlVBorSEG.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControlVBorSEG.TabIndex = 15
        '
        'TabPageSectionSegments
        '
        Me.TabPageSectionSegments.Controls.Add(Me.GroupBoxSEGWallsSelection)
        Me.TabPageSectionSegments.Controls.Add(Me.gpbPosition)
        Me.TabPageSectionSegments.Controls.Add(Me.gpbSectionType)
        Me.TabPageSectionSegments.Controls.Add(Me.gpbPrefix)
        Me.TabPageSectionSegments.Controls.Add(Me.gpbSectionLocation)
        Me.TabPageSectionSegments.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.TabPageSectionSegments.Location = New System.Drawing.Point(4, 48)
        Me.TabPageSectionSegments.Name = "TabPageSectionSegments"
        Me.TabPageSectionSegments.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSectionSegments.Size = New System.Drawing.Size(558, 352)
        Me.TabPageSectionSegments.TabIndex = 0
        Me.TabPageSectionSegments.Text = "Section segments "
        Me.TabPageSectionSegments.UseVisualStyleBackColor = True
        '
        'GroupBoxSEGWallsSelection
        '
        Me.GroupBoxSEGWallsSelection.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSEGWallsSelection.Controls.Add(Me.BtnSelectionWalls)
        Me.GroupBoxSEGWallsSelection.Controls.Add(Me.RDB_SEGWalls_selection2)
        Me.GroupBoxSEGWallsSelection.Controls.Add(Me.RDB_SEGWalls_selection1)
        Me.GroupBoxSEGWallsSelection.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.GroupBoxSEGWallsSelection.Location = New System.Drawing.Point(11, 186)
        Me.GroupBoxSEGWallsSelection.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSEGWallsSelection.Name = "GroupBoxSEGWallsSelection"
        Me.GroupBoxSEGWallsSelection.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSEGWallsSelection.Size = New System.Drawing.Size(175, 113)
        Me.GroupBoxSEGWallsSelection.TabIndex = 16
        Me.GroupBoxSEGWallsSelection.TabStop = False
        Me.GroupBoxSEGWallsSelection.Text = "Wall selection"
        '
        'BtnSelectionWalls
        '
        Me.BtnSelectionWalls.BackColor = System.Drawing.Color.Red
        Me.BtnSelectionWalls.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnSelectionWalls.FlatAppearance.BorderSize = 0
        Me.BtnSelectionWalls.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.BtnSelectionWalls.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.BtnSelectionWalls.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSelectionWalls.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.BtnSelectionWalls.ForeColor = System.Drawing.Color.White
        Me.BtnSelectionWalls.Location = New System.Drawing.Point(8, 72)
        Me.BtnSelectionWalls.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSelectionWalls.Name = "BtnSelectionWalls"
        Me.BtnSelectionWalls.Size = New System.Drawing.Size(111, 34)
        Me.BtnSelectionWalls.TabIndex = 19
        Me.BtnSelectionWalls.Text = "Select "
        Me.BtnSelectionWalls.UseVisualStyleBackColor = False
        '
        'RDB_SEGWalls_selection2
        '
        Me.RDB_SEGWalls_selection2.AutoSize = True
        Me.RDB_SEGWalls_selection2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RDB_SEGWalls_selection2.Location = New System.Drawing.Point(11, 46)
        Me.RDB_SEGWalls_selection2.Margin = New System.Windows.Forms.Padding(4)
        Me.RDB_SEGWalls_selection2.Name = "RDB_SEGWalls_selection2"
        Me.RDB_SEGWalls_selection2.Size = New System.Drawing.Size(95, 18)
        Me.RDB_SEGWalls_selection2.TabIndex = 1
        Me.RDB_SEGWalls_selection2.Text = "only selected"
        Me.RDB_SEGWalls_selection2.UseVisualStyleBackColor = True
        '
        'RDB_SEGWalls_selection1
        '
        Me.RDB_SEGWalls_selection1.AutoSize = True
        Me.RDB_SEGWalls_selection1.Checked = True
        Me.RDB_SEGWalls_selection1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RDB_SEGWalls_selection1.Location = New System.Drawing.Point(11, 19)
        Me.RDB_SEGWalls_selection1.Margin = New System.Windows.Forms.Padding(4)
        Me.RDB_SEGWalls_selection1.Name = "RDB_SEGWalls_selection1"
        Me.RDB_SEGWalls_selection1.Size = New System.Drawing.Size(69, 18)
        Me.RDB_SEGWalls_selection1.TabIndex = 0
        Me.RDB_SEGWalls_selection1.TabStop = True
        Me.RDB_SEGWalls_selection1.Text = "all walls"
        Me.RDB_SEGWalls_selection1.UseVisualStyleBackColor = True
        '
        'gpbPosition
        '
        Me.gpbPosition.BackColor = System.Drawing.Color.Transparent
        Me.gpbPosition.Controls.Add(Me.lblAbstand)
        Me.gpbPosition.Controls.Add(Me.GroupBox1)
        Me.gpbPosition.Controls.Add(Me.rbnCMeters)
        Me.gpbPosition.Controls.Add(Me.rbnPercentage)
        Me.gpbPosition.Controls.Add(Me.tbxPosition)
        Me.gpbPosition.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gpbPosition.Location = New System.Drawing.Point(11, 11)
        Me.gpbPosition.Margin = New System.Windows.Forms.Padding(4)
        Me.gpbPosition.Name = "gpbPosition"
        Me.gpbPosition.Padding = New System.Windows.Forms.Padding(4)
        Me.gpbPosition.Size = New System.Drawing.Size(379, 167)
        Me.gpbPosition.TabIndex = 6
        Me.gpbPosition.TabStop = False
        Me.gpbPosition.Text = "Position from edge"
        '
        'lblAbstand
        '
        Me.lblAbstand.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbstand.ForeColor = System.Drawing.Color.Gray
        Me.lblAbstand.Location = New System.Drawing.Point(7, 74)
        Me.lblAbstand.Name = "lblAbstand"
        Me.lblAbstand.Size = New System.Drawing.Size(172, 48)
        Me.lblAbstand.TabIndex = 13
        Me.lblAbstand.Text = "Der Abstand von Ober- und Unterkante der Wand ist gleich."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblAnzahl)
        Me.GroupBox1.Controls.Add(Me.tbRasterAbstand)
        Me.GroupBox1.Controls.Add(Me.rbCM)
        Me.GroupBox1.Controls.Add(Me.rbAnzahl)
        Me.GroupBox1.Controls.Add(Me.cbRaster)
        Me.GroupBox1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(185, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(185, 137)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'lblAnzahl
        '
        Me.lblAnzahl.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblAnzahl.ForeColor = System.Drawing.Color.Gray
        Me.lblAnzahl.Location = New System.Drawing.Point(9, 86)
        Me.lblAnzahl.Name = "lblAnzahl"
        Me.lblAnzahl.Size = New System.Drawing.Size(170, 48)
        Me.lblAnzahl.TabIndex = 14
        Me.lblAnzahl.Text = "(inkl. oberste und unterste Schnitte)"
        Me.lblAnzahl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbRasterAbstand
        '
        Me.tbRasterAbstand.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbRasterAbstand.Location = New System.Drawing.Point(7, 36)
        Me.tbRasterAbstand.Margin = New System.Windows.Forms.Padding(4)
        Me.tbRasterAbstand.Name = "tbRasterAbstand"
        Me.tbRasterAbstand.Size = New System.Drawing.Size(44, 22)
        Me.tbRasterAbstand.TabIndex = 14
        Me.tbRasterAbstand.Text = "3"
        Me.tbRasterAbstand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbCM
        '
        Me.rbCM.AutoSize = True
        Me.rbCM.Enabled = False
        Me.rbCM.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbCM.Location = New System.Drawing.Point(59, 37)
        Me.rbCM.Margin = New System.Windows.Forms.Padding(4)
        Me.rbCM.Name = "rbCM"
        Me.rbCM.Size = New System.Drawing.Size(42, 18)
        Me.rbCM.TabIndex = 12
        Me.rbCM.Text = "cm"
        Me.rbCM.UseVisualStyleBackColor = True
        '
        'rbAnzahl
        '
        Me.rbAnzahl.AutoSize = True
        Me.rbAnzahl.Checked = True
        Me.rbAnzahl.Enabled = False
        Me.rbAnzahl.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbAnzahl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbAnzahl.Location = New System.Drawing.Point(59, 63)
        Me.rbAnzahl.Margin = New System.Windows.Forms.Padding(4)
        Me.rbAnzahl.Name = "rbAnzahl"
        Me.rbAnzahl.Size = New System.Drawing.Size(99, 18)
        Me.rbAnzahl.TabIndex = 11
        Me.rbAnzahl.TabStop = True
        Me.rbAnzahl.Text = "Totale Anzahl"
        Me.rbAnzahl.UseVisualStyleBackColor = True
        '
        'cbRaster
        '
        Me.cbRaster.AutoSize = True
        Me.cbRaster.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbRaster.Location = New System.Drawing.Point(9, 15)
        Me.cbRaster.Name = "cbRaster"
        Me.cbRaster.Size = New System.Drawing.Size(60, 18)
        Me.cbRaster.TabIndex = 10
        Me.cbRaster.Text = "Raster"
        Me.cbRaster.UseVisualStyleBackColor = True
        '
        'rbnCMeters
        '
        Me.rbnCMeters.AutoSize = True
        Me.rbnCMeters.Checked = True
        Me.rbnCMeters.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbnCMeters.Location = New System.Drawing.Point(63, 23)
        Me.rbnCMeters.Margin = New System.Windows.Forms.Padding(4)
        Me.rbnCMeters.Name = "rbnCMeters"
        Me.rbnCMeters.Size = New System.Drawing.Size(42, 18)
        Me.rbnCMeters.TabIndex = 9
        Me.rbnCMeters.TabStop = True
        Me.rbnCMeters.Text = "cm"
        Me.rbnCMeters.UseVisualStyleBackColor = True
        '
        'rbnPercentage
        '
        Me.rbnPercentage.AutoSize = True
        Me.rbnPercentage.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbnPercentage.Location = New System.Drawing.Point(63, 49)
        Me.rbnPercentage.Margin = New System.Windows.Forms.Padding(4)
        Me.rbnPercentage.Name = "rbnPercentage"
        Me.rbnPercentage.Size = New System.Drawing.Size(85, 18)
        Me.rbnPercentage.TabIndex = 7
        Me.rbnPercentage.Text = "% of height"
        Me.rbnPercentage.UseVisualStyleBackColor = True
        '
        'tbxPosition
        '
        Me.tbxPosition.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxPosition.Location = New System.Drawing.Point(11, 21)
        Me.tbxPosition.Margin = New System.Windows.Forms.Padding(4)
        Me.tbxPosition.Name = "tbxPosition"
        Me.tbxPosition.Size = New System.Drawing.Size(44, 22)
        Me.tbxPosition.TabIndex = 1
        Me.tbxPosition.Text = "15"
        Me.tbxPosition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gpbSectionType
        '
        Me.gpbSectionType.BackColor = System.Drawing.Color.Transparent
        Me.gpbSectionType.Controls.Add(Me.rbnTypeParallel)
        Me.gpbSectionType.Controls.Add(Me.rbnTypeHorizontal)
        Me.gpbSectionType.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gpbSectionType.Location = New System.Drawing.Point(370, 186)
        Me.gpbSectionType.Margin = New System.Windows.Forms.Padding(4)
        Me.gpbSectionType.Name = "gpbSectionType"
        Me.gpbSectionType.Padding = New System.Windows.Forms.Padding(4)
        Me.gpbSectionType.Size = New System.Drawing.Size(180, 113)
        Me.gpbSectionType.TabIndex = 4
        Me.gpbSectionType.TabStop = False
        Me.gpbSectionType.Text = "Section Type"
        '
        'rbnTypeParallel
        '
        Me.rbnTypeParallel.AutoSize = True
        Me.rbnTypeParallel.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbnTypeParallel.Location = New System.Drawing.Point(7, 46)
        Me.rbnTypeParallel.Margin = New System.Windows.Forms.Padding(4)
        Me.rbnTypeParallel.Name = "rbnTypeParallel"
        Me.rbnTypeParallel.Size = New System.Drawing.Size(66, 18)
        Me.rbnTypeParallel.TabIndex = 1
        Me.rbnTypeParallel.Text = "Parallel"
        Me.rbnTypeParallel.UseVisualStyleBackColor = True
        '
        'rbnTypeHorizontal
        '
        Me.rbnTypeHorizontal.AutoSize = True
        Me.rbnTypeHorizontal.Checked = True
        Me.rbnTypeHorizontal.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbnTypeHorizontal.Location = New System.Drawing.Point(8, 19)
        Me.rbnTypeHorizontal.Margin = New System.Windows.Forms.Padding(4)
        Me.rbnTypeHorizontal.Name = "rbnTypeHorizontal"
        Me.rbnTypeHorizontal.Size = New System.Drawing.Size(82, 18)
        Me.rbnTypeHorizontal.TabIndex = 0
        Me.rbnTypeHorizontal.TabStop = True
        Me.rbnTypeHorizontal.Text = "Horizontal"
        Me.rbnTypeHorizontal.UseVisualStyleBackColor = True
        '
        'gpbPrefix
        '
        Me.gpbPrefix.BackColor = System.Drawing.Color.Transparent
        Me.gpbPrefix.Controls.Add(Me.rbtID)
        Me.gpbPrefix.Controls.Add(Me.rbtName)
        Me.gpbPrefix.Controls.Add(Me.tbxPrefix)
        Me.gpbPrefix.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gpbPrefix.Location = New System.Drawing.Point(398, 11)
        Me.gpbPrefix.Margin = New System.Windows.Forms.Padding(4)
        Me.gpbPrefix.Name = "gpbPrefix"
        Me.gpbPrefix.Padding = New System.Windows.Forms.Padding(4)
        Me.gpbPrefix.Size = New System.Drawing.Size(152, 167)
        Me.gpbPrefix.TabIndex = 11
        Me.gpbPrefix.TabStop = False
        Me.gpbPrefix.Text = "Prefix"
        '
        'rbtID
        '
        Me.rbtID.AutoSize = True
        Me.rbtID.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbtID.Location = New System.Drawing.Point(10, 82)
        Me.rbtID.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtID.Name = "rbtID"
        Me.rbtID.Size = New System.Drawing.Size(35, 18)
        Me.rbtID.TabIndex = 13
        Me.rbtID.Text = "id"
        Me.rbtID.UseVisualStyleBackColor = True
        '
        'rbtName
        '
        Me.rbtName.AutoSize = True
        Me.rbtName.Checked = True
        Me.rbtName.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbtName.Location = New System.Drawing.Point(10, 55)
        Me.rbtName.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtName.Name = "rbtName"
        Me.rbtName.Size = New System.Drawing.Size(56, 18)
        Me.rbtName.TabIndex = 12
        Me.rbtName.TabStop = True
        Me.rbtName.Text = "name"
        Me.rbtName.UseVisualStyleBackColor = True
        '
        'tbxPrefix
        '
        Me.tbxPrefix.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxPrefix.Location = New System.Drawing.Point(10, 25)
        Me.tbxPrefix.Margin = New System.Windows.Forms.Padding(4)
        Me.tbxPrefix.Name = "tbxPrefix"
        Me.tbxPrefix.Size = New System.Drawing.Size(68, 22)
        Me.tbxPrefix.TabIndex = 11
        Me.tbxPrefix.Text = "AutoSec-"
        Me.tbxPrefix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gpbSectionLocation
        '
        Me.gpbSectionLocation.BackColor = System.Drawing.Color.Transparent
        Me.gpbSectionLocation.Controls.Add(Me.rbnLocationWidth)
        Me.gpbSectionLocation.Controls.Add(Me.rbnLocationLowest)
        Me.gpbSectionLocation.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gpbSectionLocation.Location = New System.Drawing.Point(194, 186)
        Me.gpbSectionLocation.Margin = New System.Windows.Forms.Padding(4)
        Me.gpbSectionLocation.Name = "gpbSectionLocation"
        Me.gpbSectionLocation.Padding = New System.Windows.Forms.Padding(4)
        Me.gpbSectionLocation.Size = New System.Drawing.Size(168, 113)
        Me.gpbSectionLocation.TabIndex = 5
        Me.gpbSectionLocation.TabStop = False
        Me.gpbSectionLocation.Text = "Section Location"
        '
        'rbnLocationWidth
        '
        Me.rbnLocationWidth.AutoSize = True
        Me.rbnLocationWidth.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbnLocationWidth.Location = New System.Drawing.Point(11, 46)
        Me.rbnLocationWidth.Margin = New System.Windows.Forms.Padding(4)
        Me.rbnLocationWidth.Name = "rbnLocationWidth"
        Me.rbnLocationWidth.Size = New System.Drawing.Size(57, 18)
        Me.rbnLocationWidth.TabIndex = 1
        Me.rbnLocationWidth.Text = "Width"
        Me.rbnLocationWidth.UseVisualStyleBackColor = True
        '
        'rbnLocationLowest
        '
        Me.rbnLocationLowest.AutoSize = True
        Me.rbnLocationLowest.Checked = True
        Me.rbnLocationLowest.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbnLocationLowest.Location = New System.Drawing.Point(11, 19)
        Me.rbnLocationLowest.Margin = New System.Windows.Forms.Padding(4)
        Me.rbnLocationLowest.Name = "rbnLocationLowest"
        Me.rbnLocationLowest.Size = New System.Drawing.Size(63, 18)
        Me.rbnLocationLowest.TabIndex = 0
        Me.rbnLocationLowest.TabStop = True
        Me.rbnLocationLowest.Text = "Lowest"
        Me.rbnLocationLowest.UseVisualStyleBackColor = True
        '
        'BtnSTOP
        '
        Me.BtnSTOP.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BtnSTOP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnSTOP.FlatAppearance.BorderSize = 0
        Me.BtnSTOP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSTOP.Font = New System.Drawing.Font("Segoe UI Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSTOP.ForeColor = System.Drawing.Color.White
        Me.BtnSTOP.Location = New System.Drawing.Point(6, 588)
        Me.BtnSTOP.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSTOP.Name = "BtnSTOP"
        Me.BtnSTOP.Size = New System.Drawing.Size(59, 20)
        Me.BtnSTOP.TabIndex = 20
        Me.BtnSTOP.Text = "STOP"
        Me.BtnSTOP.UseVisualStyleBackColor = False
        Me.BtnSTOP.Visible = False
        '
        'TabControlWallSlab
        '
        Me.TabControlWallSlab.Controls.Add(Me.TabPageWalls)
        Me.TabControlWallSlab.Controls.Add(Me.TabPageSlabs)
        Me.TabControlWallSlab.Font = New System.Drawing.Font("Roboto", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TabControlWallSlab.ItemSize = New System.Drawing.Size(290, 44)
        Me.TabControlWallSlab.Location = New System.Drawing.Point(2, 125)
        Me.TabControlWallSlab.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControlWallSlab.Multiline = True
        Me.TabControlWallSlab.Name = "TabControlWallSlab"
        Me.TabControlWallSlab.Padding = New System.Drawing.Point(0, 0)
        Me.TabControlWallSlab.SelectedIndex = 0
        Me.TabControlWallSlab.Size = New System.Drawing.Size(586, 462)
        Me.TabControlWallSlab.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControlWallSlab.TabIndex = 57
        '
        'TabPageWalls
        '
        Me.TabPageWalls.Controls.Add(Me.TabControlVBorSEG)
        Me.TabPageWalls.Location = New System.Drawing.Point(4, 48)
        Me.TabPageWalls.Name = "TabPageWalls"
        Me.TabPageWalls.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageWalls.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabPageWalls.Size = New System.Drawing.Size(578, 410)
        Me.TabPageWalls.TabIndex = 0
        Me.TabPageWalls.Text = "Walls"
        Me.TabPageWalls.UseVisualStyleBackColor = True
        '
        'TabPageSlabs
        '
        Me.TabPageSlabs.Controls.Add(Me.tpSectionSegment)
        Me.TabPageSlabs.Location = New System.Drawing.Point(4, 48)
        Me.TabPageSlabs.Name = "TabPageSlabs"
        Me.TabPageSlabs.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSlabs.Size = New System.Drawing.Size(578, 410)
        Me.TabPageSlabs.TabIndex = 1
        Me.TabPageSlabs.Text = "Slabs"
        Me.TabPageSlabs.UseVisualStyleBackColor = True
        '
        'tpSectionSegment
        '
        Me.tpSectionSegment.Controls.Add(Me.tpSectionSegments)
        Me.tpSectionSegment.Font = New System.Drawing.Font("Roboto", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tpSectionSegment.ItemSize = New System.Drawing.Size(280, 44)
        Me.tpSectionSegment.Location = New System.Drawing.Point(3, 3)
        Me.tpSectionSegment.Margin = New System.Windows.Forms.Padding(0)
        Me.tpSectionSegment.Multiline = True
        Me.tpSectionSegment.Name = "tpSectionSegment"
        Me.tpSectionSegment.Padding = New System.Drawing.Point(0, 0)
        Me.tpSectionSegment.SelectedIndex = 0
        Me.tpSectionSegment.Size = New System.Drawing.Size(566, 404)
        Me.tpSectionSegment.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tpSectionSegment.TabIndex = 33
        '
        'tpSectionSegments
        '
        Me.tpSectionSegments.Controls.Add(Me.GbxPosition)
        Me.tpSectionSegments.Controls.Add(Me.GroupBoxSEGSlabsSelection)
        Me.tpSectionSegments.Controls.Add(Me.lblHinweis)
        Me.tpSectionSegments.Controls.Add(Me.GbxProperties)
        Me.tpSectionSegments.Controls.Add(Me.BtnShowOnlyVisible)
        Me.tpSectionSegments.Controls.Add(Me.GbxPrefix)
        Me.tpSectionSegments.Controls.Add(Me.CbxDeleteAllSEG)
        Me.tpSectionSegments.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tpSectionSegments.Location = New System.Drawing.Point(4, 48)
        Me.tpSectionSegments.Name = "tpSectionSegments"
        Me.tpSectionSegments.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSectionSegments.Size = New System.Drawing.Size(558, 352)
        Me.tpSectionSegments.TabIndex = 0
        Me.tpSectionSegments.Text = "Section segments "
        Me.tpSectionSegments.UseVisualStyleBackColor = True
        '
        'GbxPosition
        '
        Me.GbxPosition.BackColor = System.Drawing.Color.Transparent
        Me.GbxPosition.Controls.Add(Me.Label2)
        Me.GbxPosition.Controls.Add(Me.TbxOffset)
        Me.GbxPosition.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.GbxPosition.Location = New System.Drawing.Point(7, 7)
        Me.GbxPosition.Margin = New System.Windows.Forms.Padding(4)
        Me.GbxPosition.Name = "GbxPosition"
        Me.GbxPosition.Padding = New System.Windows.Forms.Padding(4)
        Me.GbxPosition.Size = New System.Drawing.Size(103, 55)
        Me.GbxPosition.TabIndex = 24
        Me.GbxPosition.TabStop = False
        Me.GbxPosition.Text = "Position"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(62, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 14)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "cm"
        '
        'TbxOffset
        '
        Me.TbxOffset.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.TbxOffset.Location = New System.Drawing.Point(11, 25)
        Me.TbxOffset.Margin = New System.Windows.Forms.Padding(4)
        Me.TbxOffset.Name = "TbxOffset"
        Me.TbxOffset.Size = New System.Drawing.Size(44, 22)
        Me.TbxOffset.TabIndex = 14
        Me.TbxOffset.Text = "30"
        Me.TbxOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxSEGSlabsSelection
        '
        Me.GroupBoxSEGSlabsSelection.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSEGSlabsSelection.Controls.Add(Me.BtnSelectionSlabs)
        Me.GroupBoxSEGSlabsSelection.Controls.Add(Me.RDB_Slabs_selection2)
        Me.GroupBoxSEGSlabsSelection.Controls.Add(Me.RDB_Slabs_selection1)
        Me.GroupBoxSEGSlabsSelection.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.GroupBoxSEGSlabsSelection.Location = New System.Drawing.Point(7, 139)
        Me.GroupBoxSEGSlabsSelection.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSEGSlabsSelection.Name = "GroupBoxSEGSlabsSelection"
        Me.GroupBoxSEGSlabsSelection.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSEGSlabsSelection.Size = New System.Drawing.Size(175, 113)
        Me.GroupBoxSEGSlabsSelection.TabIndex = 26
        Me.GroupBoxSEGSlabsSelection.TabStop = False
        Me.GroupBoxSEGSlabsSelection.Text = "Slab selection"
        '
        'BtnSelectionSlabs
        '
        Me.BtnSelectionSlabs.BackColor = System.Drawing.Color.Red
        Me.BtnSelectionSlabs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnSelectionSlabs.FlatAppearance.BorderSize = 0
        Me.BtnSelectionSlabs.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.BtnSelectionSlabs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.BtnSelectionSlabs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSelectionSlabs.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.BtnSelectionSlabs.ForeColor = System.Drawing.Color.White
        Me.BtnSelectionSlabs.Location = New System.Drawing.Point(11, 71)
        Me.BtnSelectionSlabs.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSelectionSlabs.Name = "BtnSelectionSlabs"
        Me.BtnSelectionSlabs.Size = New System.Drawing.Size(111, 34)
        Me.BtnSelectionSlabs.TabIndex = 19
        Me.BtnSelectionSlabs.Text = "Select "
        Me.BtnSelectionSlabs.UseVisualStyleBackColor = False
        '
        'RDB_Slabs_selection2
        '
        Me.RDB_Slabs_selection2.AutoSize = True
        Me.RDB_Slabs_selection2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RDB_Slabs_selection2.Location = New System.Drawing.Point(11, 45)
        Me.RDB_Slabs_selection2.Margin = New System.Windows.Forms.Padding(4)
        Me.RDB_Slabs_selection2.Name = "RDB_Slabs_selection2"
        Me.RDB_Slabs_selection2.Size = New System.Drawing.Size(95, 18)
        Me.RDB_Slabs_selection2.TabIndex = 1
        Me.RDB_Slabs_selection2.Text = "only selected"
        Me.RDB_Slabs_selection2.UseVisualStyleBackColor = True
        '
        'RDB_Slabs_selection1
        '
        Me.RDB_Slabs_selection1.AutoSize = True
        Me.RDB_Slabs_selection1.Checked = True
        Me.RDB_Slabs_selection1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.RDB_Slabs_selection1.Location = New System.Drawing.Point(11, 19)
        Me.RDB_Slabs_selection1.Margin = New System.Windows.Forms.Padding(4)
        Me.RDB_Slabs_selection1.Name = "RDB_Slabs_selection1"
        Me.RDB_Slabs_selection1.Size = New System.Drawing.Size(70, 18)
        Me.RDB_Slabs_selection1.TabIndex = 0
        Me.RDB_Slabs_selection1.TabStop = True
        Me.RDB_Slabs_selection1.Text = "all slabs"
        Me.RDB_Slabs_selection1.UseVisualStyleBackColor = True
        '
        'lblHinweis
        '
        Me.lblHinweis.AutoSize = True
        Me.lblHinweis.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblHinweis.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblHinweis.Location = New System.Drawing.Point(117, 120)
        Me.lblHinweis.Name = "lblHinweis"
        Me.lblHinweis.Size = New System.Drawing.Size(285, 14)
        Me.lblHinweis.TabIndex = 31
        Me.lblHinweis.Text = "N.B.: sections with existing name will be overwritten"
        '
        'GbxProperties
        '
        Me.GbxProperties.BackColor = System.Drawing.Color.Transparent
        Me.GbxProperties.Controls.Add(Me.CbxSegWalls)
        Me.GbxProperties.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.GbxProperties.Location = New System.Drawing.Point(118, 7)
        Me.GbxProperties.Margin = New System.Windows.Forms.Padding(4)
        Me.GbxProperties.Name = "GbxProperties"
        Me.GbxProperties.Padding = New System.Windows.Forms.Padding(4)
        Me.GbxProperties.Size = New System.Drawing.Size(287, 55)
        Me.GbxProperties.TabIndex = 25
        Me.GbxProperties.TabStop = False
        Me.GbxProperties.Text = "Properties"
        '
        'CbxSegWalls
        '
        Me.CbxSegWalls.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.CbxSegWalls.FormattingEnabled = True
        Me.CbxSegWalls.Items.AddRange(New Object() {"Diagram only", "Diagram + average values", "Diagram + resultant integrated values", "Resultant integrated over the segment"})
        Me.CbxSegWalls.Location = New System.Drawing.Point(11, 25)
        Me.CbxSegWalls.Name = "CbxSegWalls"
        Me.CbxSegWalls.Size = New System.Drawing.Size(269, 22)
        Me.CbxSegWalls.TabIndex = 20
        '
        'BtnShowOnlyVisible
        '
        Me.BtnShowOnlyVisible.BackColor = System.Drawing.Color.Red
        Me.BtnShowOnlyVisible.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnShowOnlyVisible.FlatAppearance.BorderSize = 0
        Me.BtnShowOnlyVisible.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.BtnShowOnlyVisible.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.BtnShowOnlyVisible.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnShowOnlyVisible.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.BtnShowOnlyVisible.ForeColor = System.Drawing.Color.White
        Me.BtnShowOnlyVisible.Location = New System.Drawing.Point(7, 293)
        Me.BtnShowOnlyVisible.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnShowOnlyVisible.Name = "BtnShowOnlyVisible"
        Me.BtnShowOnlyVisible.Size = New System.Drawing.Size(374, 52)
        Me.BtnShowOnlyVisible.TabIndex = 20
        Me.BtnShowOnlyVisible.Text = "Show only section segments on selected storey"
        Me.BtnShowOnlyVisible.UseVisualStyleBackColor = False
        Me.BtnShowOnlyVisible.Visible = False
        '
        'GbxPrefix
        '
        Me.GbxPrefix.BackColor = System.Drawing.Color.Transparent
        Me.GbxPrefix.Controls.Add(Me.TbxSlabs)
        Me.GbxPrefix.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.GbxPrefix.Location = New System.Drawing.Point(7, 70)
        Me.GbxPrefix.Margin = New System.Windows.Forms.Padding(4)
        Me.GbxPrefix.Name = "GbxPrefix"
        Me.GbxPrefix.Padding = New System.Windows.Forms.Padding(4)
        Me.GbxPrefix.Size = New System.Drawing.Size(103, 62)
        Me.GbxPrefix.TabIndex = 27
        Me.GbxPrefix.TabStop = False
        Me.GbxPrefix.Text = "Prefix"
        '
        'TbxSlabs
        '
        Me.TbxSlabs.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.TbxSlabs.Location = New System.Drawing.Point(10, 25)
        Me.TbxSlabs.Margin = New System.Windows.Forms.Padding(4)
        Me.TbxSlabs.Name = "TbxSlabs"
        Me.TbxSlabs.Size = New System.Drawing.Size(68, 22)
        Me.TbxSlabs.TabIndex = 11
        Me.TbxSlabs.Text = "RENVEFEN-"
        Me.TbxSlabs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CbxDeleteAllSEG
        '
        Me.CbxDeleteAllSEG.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.CbxDeleteAllSEG.Location = New System.Drawing.Point(119, 80)
        Me.CbxDeleteAllSEG.Name = "CbxDeleteAllSEG"
        Me.CbxDeleteAllSEG.Size = New System.Drawing.Size(286, 37)
        Me.CbxDeleteAllSEG.TabIndex = 30
        Me.CbxDeleteAllSEG.Text = "delete all existing section segments before starting"
        Me.CbxDeleteAllSEG.UseVisualStyleBackColor = True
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
        Me.Panel3.Size = New System.Drawing.Size(600, 44)
        Me.Panel3.TabIndex = 74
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
        Me.Panel4.Size = New System.Drawing.Size(600, 79)
        Me.Panel4.TabIndex = 75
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
        Me.cbSprache.Items.AddRange(New Object() {"DE", "FR", "CZ", "SK", "EN"})
        Me.cbSprache.Location = New System.Drawing.Point(524, 10)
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
        'VirtualBeamsSectionSegments
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(600, 637)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.TabControlWallSlab)
        Me.Controls.Add(Me.BtnSTOP)
        Me.Controls.Add(Me.BtnSet)
        Me.Controls.Add(Me.btnSAVE)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.pbProgress)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VirtualBeamsSectionSegments"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Virtual beams & section segments"
        Me.TabPageVirtualBeams.ResumeLayout(False)
        Me.TabPageVirtualBeams.PerformLayout()
        Me.gbOtherSettings.ResumeLayout(False)
        Me.gbOtherSettings.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBoxSetVB.ResumeLayout(False)
        Me.GroupBoxSetVB.PerformLayout()
        Me.GroupBoxVBSelection.ResumeLayout(False)
        Me.GroupBoxVBSelection.PerformLayout()
        Me.TabControlVBorSEG.ResumeLayout(False)
        Me.TabPageSectionSegments.ResumeLayout(False)
        Me.GroupBoxSEGWallsSelection.ResumeLayout(False)
        Me.GroupBoxSEGWallsSelection.PerformLayout()
        Me.gpbPosition.ResumeLayout(False)
        Me.gpbPosition.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gpbSectionType.ResumeLayout(False)
        Me.gpbSectionType.PerformLayout()
        Me.gpbPrefix.ResumeLayout(False)
        Me.gpbPrefix.PerformLayout()
        Me.gpbSectionLocation.ResumeLayout(False)
        Me.gpbSectionLocation.PerformLayout()
        Me.TabControlWallSlab.ResumeLayout(False)
        Me.TabPageWalls.ResumeLayout(False)
        Me.TabPageSlabs.ResumeLayout(False)
        Me.tpSectionSegment.ResumeLayout(False)
        Me.tpSectionSegments.ResumeLayout(False)
        Me.tpSectionSegments.PerformLayout()
        Me.GbxPosition.ResumeLayout(False)
        Me.GbxPosition.PerformLayout()
        Me.GroupBoxSEGSlabsSelection.ResumeLayout(False)
        Me.GroupBoxSEGSlabsSelection.PerformLayout()
        Me.GbxProperties.ResumeLayout(False)
        Me.GbxPrefix.ResumeLayout(False)
        Me.GbxPrefix.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
