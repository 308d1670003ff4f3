<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Filter
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Filter))
        Me.gbLineElements = New System.Windows.Forms.GroupBox()
        Me.cbxRib = New System.Windows.Forms.CheckBox()
        Me.cbxTruss = New System.Windows.Forms.CheckBox()
        Me.cbxBeams = New System.Windows.Forms.CheckBox()
        Me.gbStoreys = New System.Windows.Forms.GroupBox()
        Me.btnNone = New System.Windows.Forms.Button()
        Me.btnAll = New System.Windows.Forms.Button()
        Me.trvStoreys = New System.Windows.Forms.TreeView()
        Me.gbMaterial = New System.Windows.Forms.GroupBox()
        Me.trvMaterial = New System.Windows.Forms.TreeView()
        Me.btnNoneMat = New System.Windows.Forms.Button()
        Me.btnAllMat = New System.Windows.Forms.Button()
        Me.gbCrossSection = New System.Windows.Forms.GroupBox()
        Me.btnNoneCS = New System.Windows.Forms.Button()
        Me.btnAllCS = New System.Windows.Forms.Button()
        Me.trvCrossSection = New System.Windows.Forms.TreeView()
        Me.gbOrientation = New System.Windows.Forms.GroupBox()
        Me.cbxInclined = New System.Windows.Forms.CheckBox()
        Me.cbxHorizontal = New System.Windows.Forms.CheckBox()
        Me.cbxVertical = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.cbxSelection = New System.Windows.Forms.CheckBox()
        Me.pcbCrossSection = New System.Windows.Forms.PictureBox()
        Me.lblCS = New System.Windows.Forms.Label()
        Me.gbElastic = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbxElastic = New System.Windows.Forms.CheckBox()
        Me.tbxThresholdElastic = New System.Windows.Forms.TextBox()
        Me.gbLineElements.SuspendLayout
        Me.gbStoreys.SuspendLayout
        Me.gbMaterial.SuspendLayout
        Me.gbCrossSection.SuspendLayout
        Me.gbOrientation.SuspendLayout
        CType(Me.pcbCrossSection,System.ComponentModel.ISupportInitialize).BeginInit
        Me.gbElastic.SuspendLayout
        Me.SuspendLayout
        '
        'gbLineElements
        '
        Me.gbLineElements.Controls.Add(Me.cbxRib)
        Me.gbLineElements.Controls.Add(Me.cbxTruss)
        Me.gbLineElements.Controls.Add(Me.cbxBeams)
        Me.gbLineElements.Font = New System.Drawing.Font("Roboto", 9!)
        Me.gbLineElements.Location = New System.Drawing.Point(12, 269)
        Me.gbLineElements.Name = "gbLineElements"
        Me.gbLineElements.Size = New System.Drawing.Size(150, 90)
        Me.gbLineElements.TabIndex = 1
        Me.gbLineElements.TabStop = false
        Me.gbLineElements.Text = "Line Elements"
        '
        'cbxRib
        '
        Me.cbxRib.AutoSize = true
        Me.cbxRib.Checked = true
        Me.cbxRib.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxRib.Font = New System.Drawing.Font("Roboto", 9!)
        Me.cbxRib.Location = New System.Drawing.Point(6, 65)
        Me.cbxRib.Name = "cbxRib"
        Me.cbxRib.Size = New System.Drawing.Size(49, 18)
        Me.cbxRib.TabIndex = 2
        Me.cbxRib.Text = "Ribs"
        Me.cbxRib.UseVisualStyleBackColor = true
        '
        'cbxTruss
        '
        Me.cbxTruss.AutoSize = true
        Me.cbxTruss.Checked = true
        Me.cbxTruss.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxTruss.Font = New System.Drawing.Font("Roboto", 9!)
        Me.cbxTruss.Location = New System.Drawing.Point(6, 42)
        Me.cbxTruss.Name = "cbxTruss"
        Me.cbxTruss.Size = New System.Drawing.Size(68, 18)
        Me.cbxTruss.TabIndex = 1
        Me.cbxTruss.Text = "Trusses"
        Me.cbxTruss.UseVisualStyleBackColor = true
        '
        'cbxBeams
        '
        Me.cbxBeams.AutoSize = true
        Me.cbxBeams.Checked = true
        Me.cbxBeams.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxBeams.Font = New System.Drawing.Font("Roboto", 9!)
        Me.cbxBeams.Location = New System.Drawing.Point(6, 19)
        Me.cbxBeams.Name = "cbxBeams"
        Me.cbxBeams.Size = New System.Drawing.Size(63, 18)
        Me.cbxBeams.TabIndex = 0
        Me.cbxBeams.Text = "Beams"
        Me.cbxBeams.UseVisualStyleBackColor = true
        '
        'gbStoreys
        '
        Me.gbStoreys.Controls.Add(Me.btnNone)
        Me.gbStoreys.Controls.Add(Me.btnAll)
        Me.gbStoreys.Controls.Add(Me.trvStoreys)
        Me.gbStoreys.Font = New System.Drawing.Font("Roboto", 9!)
        Me.gbStoreys.Location = New System.Drawing.Point(233, 12)
        Me.gbStoreys.Name = "gbStoreys"
        Me.gbStoreys.Size = New System.Drawing.Size(215, 250)
        Me.gbStoreys.TabIndex = 2
        Me.gbStoreys.TabStop = false
        Me.gbStoreys.Text = "Storeys"
        '
        'btnNone
        '
        Me.btnNone.BackColor = System.Drawing.Color.Red
        Me.btnNone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNone.FlatAppearance.BorderSize = 0
        Me.btnNone.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnNone.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnNone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNone.Font = New System.Drawing.Font("Roboto", 11!, System.Drawing.FontStyle.Bold)
        Me.btnNone.ForeColor = System.Drawing.Color.White
        Me.btnNone.Location = New System.Drawing.Point(113, 213)
        Me.btnNone.Name = "btnNone"
        Me.btnNone.Size = New System.Drawing.Size(96, 31)
        Me.btnNone.TabIndex = 8
        Me.btnNone.Text = "None"
        Me.btnNone.UseVisualStyleBackColor = false
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.Color.Red
        Me.btnAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAll.FlatAppearance.BorderSize = 0
        Me.btnAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAll.Font = New System.Drawing.Font("Roboto", 11!, System.Drawing.FontStyle.Bold)
        Me.btnAll.ForeColor = System.Drawing.Color.White
        Me.btnAll.Location = New System.Drawing.Point(6, 213)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(96, 31)
        Me.btnAll.TabIndex = 7
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = false
        '
        'trvStoreys
        '
        Me.trvStoreys.CheckBoxes = true
        Me.trvStoreys.Font = New System.Drawing.Font("Roboto", 9!)
        Me.trvStoreys.Location = New System.Drawing.Point(6, 19)
        Me.trvStoreys.Name = "trvStoreys"
        Me.trvStoreys.Size = New System.Drawing.Size(203, 188)
        Me.trvStoreys.TabIndex = 3
        '
        'gbMaterial
        '
        Me.gbMaterial.Controls.Add(Me.trvMaterial)
        Me.gbMaterial.Controls.Add(Me.btnNoneMat)
        Me.gbMaterial.Controls.Add(Me.btnAllMat)
        Me.gbMaterial.Font = New System.Drawing.Font("Roboto", 9!)
        Me.gbMaterial.Location = New System.Drawing.Point(12, 12)
        Me.gbMaterial.Name = "gbMaterial"
        Me.gbMaterial.Size = New System.Drawing.Size(215, 250)
        Me.gbMaterial.TabIndex = 3
        Me.gbMaterial.TabStop = false
        Me.gbMaterial.Text = "Material"
        '
        'trvMaterial
        '
        Me.trvMaterial.CheckBoxes = true
        Me.trvMaterial.Font = New System.Drawing.Font("Roboto", 9!)
        Me.trvMaterial.Location = New System.Drawing.Point(6, 19)
        Me.trvMaterial.Name = "trvMaterial"
        Me.trvMaterial.Size = New System.Drawing.Size(201, 188)
        Me.trvMaterial.TabIndex = 5
        '
        'btnNoneMat
        '
        Me.btnNoneMat.BackColor = System.Drawing.Color.Red
        Me.btnNoneMat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNoneMat.FlatAppearance.BorderSize = 0
        Me.btnNoneMat.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnNoneMat.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnNoneMat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNoneMat.Font = New System.Drawing.Font("Roboto", 11!, System.Drawing.FontStyle.Bold)
        Me.btnNoneMat.ForeColor = System.Drawing.Color.White
        Me.btnNoneMat.Location = New System.Drawing.Point(111, 213)
        Me.btnNoneMat.Name = "btnNoneMat"
        Me.btnNoneMat.Size = New System.Drawing.Size(96, 31)
        Me.btnNoneMat.TabIndex = 4
        Me.btnNoneMat.Text = "None"
        Me.btnNoneMat.UseVisualStyleBackColor = false
        '
        'btnAllMat
        '
        Me.btnAllMat.BackColor = System.Drawing.Color.Red
        Me.btnAllMat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAllMat.FlatAppearance.BorderSize = 0
        Me.btnAllMat.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnAllMat.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnAllMat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAllMat.Font = New System.Drawing.Font("Roboto", 11!, System.Drawing.FontStyle.Bold)
        Me.btnAllMat.ForeColor = System.Drawing.Color.White
        Me.btnAllMat.Location = New System.Drawing.Point(6, 213)
        Me.btnAllMat.Name = "btnAllMat"
        Me.btnAllMat.Size = New System.Drawing.Size(96, 31)
        Me.btnAllMat.TabIndex = 3
        Me.btnAllMat.Text = "All"
        Me.btnAllMat.UseVisualStyleBackColor = false
        '
        'gbCrossSection
        '
        Me.gbCrossSection.Controls.Add(Me.btnNoneCS)
        Me.gbCrossSection.Controls.Add(Me.btnAllCS)
        Me.gbCrossSection.Controls.Add(Me.trvCrossSection)
        Me.gbCrossSection.Font = New System.Drawing.Font("Roboto", 9!)
        Me.gbCrossSection.Location = New System.Drawing.Point(454, 12)
        Me.gbCrossSection.Name = "gbCrossSection"
        Me.gbCrossSection.Size = New System.Drawing.Size(215, 250)
        Me.gbCrossSection.TabIndex = 4
        Me.gbCrossSection.TabStop = false
        Me.gbCrossSection.Text = "Cross section"
        '
        'btnNoneCS
        '
        Me.btnNoneCS.BackColor = System.Drawing.Color.Red
        Me.btnNoneCS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNoneCS.FlatAppearance.BorderSize = 0
        Me.btnNoneCS.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnNoneCS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnNoneCS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNoneCS.Font = New System.Drawing.Font("Roboto", 11!, System.Drawing.FontStyle.Bold)
        Me.btnNoneCS.ForeColor = System.Drawing.Color.White
        Me.btnNoneCS.Location = New System.Drawing.Point(113, 213)
        Me.btnNoneCS.Name = "btnNoneCS"
        Me.btnNoneCS.Size = New System.Drawing.Size(96, 31)
        Me.btnNoneCS.TabIndex = 10
        Me.btnNoneCS.Text = "None"
        Me.btnNoneCS.UseVisualStyleBackColor = false
        '
        'btnAllCS
        '
        Me.btnAllCS.BackColor = System.Drawing.Color.Red
        Me.btnAllCS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAllCS.FlatAppearance.BorderSize = 0
        Me.btnAllCS.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnAllCS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnAllCS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAllCS.Font = New System.Drawing.Font("Roboto", 11!, System.Drawing.FontStyle.Bold)
        Me.btnAllCS.ForeColor = System.Drawing.Color.White
        Me.btnAllCS.Location = New System.Drawing.Point(6, 213)
        Me.btnAllCS.Name = "btnAllCS"
        Me.btnAllCS.Size = New System.Drawing.Size(96, 31)
        Me.btnAllCS.TabIndex = 9
        Me.btnAllCS.Text = "All"
        Me.btnAllCS.UseVisualStyleBackColor = false
        '
        'trvCrossSection
        '
        Me.trvCrossSection.CheckBoxes = true
        Me.trvCrossSection.Font = New System.Drawing.Font("Roboto", 9!)
        Me.trvCrossSection.Location = New System.Drawing.Point(6, 19)
        Me.trvCrossSection.Name = "trvCrossSection"
        Me.trvCrossSection.Size = New System.Drawing.Size(203, 188)
        Me.trvCrossSection.TabIndex = 0
        '
        'gbOrientation
        '
        Me.gbOrientation.Controls.Add(Me.cbxInclined)
        Me.gbOrientation.Controls.Add(Me.cbxHorizontal)
        Me.gbOrientation.Controls.Add(Me.cbxVertical)
        Me.gbOrientation.Font = New System.Drawing.Font("Roboto", 9!)
        Me.gbOrientation.Location = New System.Drawing.Point(12, 365)
        Me.gbOrientation.Name = "gbOrientation"
        Me.gbOrientation.Size = New System.Drawing.Size(150, 90)
        Me.gbOrientation.TabIndex = 5
        Me.gbOrientation.TabStop = false
        Me.gbOrientation.Text = "Orientation"
        '
        'cbxInclined
        '
        Me.cbxInclined.AutoSize = true
        Me.cbxInclined.Checked = true
        Me.cbxInclined.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxInclined.Font = New System.Drawing.Font("Roboto", 9!)
        Me.cbxInclined.Location = New System.Drawing.Point(6, 65)
        Me.cbxInclined.Name = "cbxInclined"
        Me.cbxInclined.Size = New System.Drawing.Size(68, 18)
        Me.cbxInclined.TabIndex = 2
        Me.cbxInclined.Text = "inclined"
        Me.cbxInclined.UseVisualStyleBackColor = true
        '
        'cbxHorizontal
        '
        Me.cbxHorizontal.AutoSize = true
        Me.cbxHorizontal.Checked = true
        Me.cbxHorizontal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxHorizontal.Font = New System.Drawing.Font("Roboto", 9!)
        Me.cbxHorizontal.Location = New System.Drawing.Point(6, 42)
        Me.cbxHorizontal.Name = "cbxHorizontal"
        Me.cbxHorizontal.Size = New System.Drawing.Size(81, 18)
        Me.cbxHorizontal.TabIndex = 1
        Me.cbxHorizontal.Text = "horizontal"
        Me.cbxHorizontal.UseVisualStyleBackColor = true
        '
        'cbxVertical
        '
        Me.cbxVertical.AutoSize = true
        Me.cbxVertical.Checked = true
        Me.cbxVertical.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxVertical.Font = New System.Drawing.Font("Roboto", 9!)
        Me.cbxVertical.Location = New System.Drawing.Point(6, 19)
        Me.cbxVertical.Name = "cbxVertical"
        Me.cbxVertical.Size = New System.Drawing.Size(65, 18)
        Me.cbxVertical.TabIndex = 0
        Me.cbxVertical.Text = "vertical"
        Me.cbxVertical.UseVisualStyleBackColor = true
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
        Me.btnOK.Font = New System.Drawing.Font("Roboto", 11!, System.Drawing.FontStyle.Bold)
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Location = New System.Drawing.Point(551, 407)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(109, 42)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = false
        '
        'cbxSelection
        '
        Me.cbxSelection.AutoSize = true
        Me.cbxSelection.Font = New System.Drawing.Font("Roboto", 9!)
        Me.cbxSelection.Location = New System.Drawing.Point(554, 384)
        Me.cbxSelection.Name = "cbxSelection"
        Me.cbxSelection.Size = New System.Drawing.Size(100, 18)
        Me.cbxSelection.TabIndex = 7
        Me.cbxSelection.Text = "only selection"
        Me.cbxSelection.UseVisualStyleBackColor = true
        '
        'pcbCrossSection
        '
        Me.pcbCrossSection.Location = New System.Drawing.Point(353, 269)
        Me.pcbCrossSection.Name = "pcbCrossSection"
        Me.pcbCrossSection.Size = New System.Drawing.Size(192, 185)
        Me.pcbCrossSection.TabIndex = 8
        Me.pcbCrossSection.TabStop = false
        '
        'lblCS
        '
        Me.lblCS.AutoSize = true
        Me.lblCS.Location = New System.Drawing.Point(551, 418)
        Me.lblCS.Name = "lblCS"
        Me.lblCS.Size = New System.Drawing.Size(0, 13)
        Me.lblCS.TabIndex = 9
        '
        'gbElastic
        '
        Me.gbElastic.Controls.Add(Me.Label1)
        Me.gbElastic.Controls.Add(Me.cbxElastic)
        Me.gbElastic.Controls.Add(Me.tbxThresholdElastic)
        Me.gbElastic.Font = New System.Drawing.Font("Roboto", 9!)
        Me.gbElastic.Location = New System.Drawing.Point(168, 269)
        Me.gbElastic.Name = "gbElastic"
        Me.gbElastic.Size = New System.Drawing.Size(179, 90)
        Me.gbElastic.TabIndex = 10
        Me.gbElastic.TabStop = false
        Me.gbElastic.Text = "Elastic Behaviour"
        Me.gbElastic.Visible = false
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9!)
        Me.Label1.Location = New System.Drawing.Point(74, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "[0...1]"
        '
        'cbxElastic
        '
        Me.cbxElastic.AutoSize = true
        Me.cbxElastic.Font = New System.Drawing.Font("Roboto", 9!)
        Me.cbxElastic.Location = New System.Drawing.Point(13, 45)
        Me.cbxElastic.Name = "cbxElastic"
        Me.cbxElastic.Size = New System.Drawing.Size(139, 18)
        Me.cbxElastic.TabIndex = 1
        Me.cbxElastic.Text = "Activate Elastic Filter"
        Me.cbxElastic.UseVisualStyleBackColor = true
        '
        'tbxThresholdElastic
        '
        Me.tbxThresholdElastic.Font = New System.Drawing.Font("Roboto", 9!)
        Me.tbxThresholdElastic.Location = New System.Drawing.Point(13, 19)
        Me.tbxThresholdElastic.Name = "tbxThresholdElastic"
        Me.tbxThresholdElastic.Size = New System.Drawing.Size(54, 22)
        Me.tbxThresholdElastic.TabIndex = 0
        '
        'Filter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(672, 466)
        Me.Controls.Add(Me.gbElastic)
        Me.Controls.Add(Me.lblCS)
        Me.Controls.Add(Me.pcbCrossSection)
        Me.Controls.Add(Me.cbxSelection)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gbOrientation)
        Me.Controls.Add(Me.gbCrossSection)
        Me.Controls.Add(Me.gbMaterial)
        Me.Controls.Add(Me.gbStoreys)
        Me.Controls.Add(Me.gbLineElements)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "Filter"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Filter"
        Me.gbLineElements.ResumeLayout(false)
        Me.gbLineElements.PerformLayout
        Me.gbStoreys.ResumeLayout(false)
        Me.gbMaterial.ResumeLayout(false)
        Me.gbCrossSection.ResumeLayout(false)
        Me.gbOrientation.ResumeLayout(false)
        Me.gbOrientation.PerformLayout
        CType(Me.pcbCrossSection,System.ComponentModel.ISupportInitialize).EndInit
        Me.gbElastic.ResumeLayout(false)
        Me.gbElastic.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents gbLineElements As System.Windows.Forms.GroupBox
    Friend WithEvents cbxRib As System.Windows.Forms.CheckBox
    Friend WithEvents cbxTruss As System.Windows.Forms.CheckBox
    Friend WithEvents cbxBeams As System.Windows.Forms.CheckBox
    Friend WithEvents gbStoreys As System.Windows.Forms.GroupBox
    Friend WithEvents trvStoreys As System.Windows.Forms.TreeView
    Friend WithEvents btnNone As System.Windows.Forms.Button
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents gbMaterial As System.Windows.Forms.GroupBox
    Friend WithEvents btnNoneMat As System.Windows.Forms.Button
    Friend WithEvents btnAllMat As System.Windows.Forms.Button
    Friend WithEvents trvMaterial As System.Windows.Forms.TreeView
    Friend WithEvents gbCrossSection As System.Windows.Forms.GroupBox
    Friend WithEvents gbOrientation As System.Windows.Forms.GroupBox
    Friend WithEvents cbxInclined As System.Windows.Forms.CheckBox
    Friend WithEvents cbxHorizontal As System.Windows.Forms.CheckBox
    Friend WithEvents cbxVertical As System.Windows.Forms.CheckBox
    Friend WithEvents btnNoneCS As System.Windows.Forms.Button
    Friend WithEvents btnAllCS As System.Windows.Forms.Button
    Friend WithEvents trvCrossSection As System.Windows.Forms.TreeView
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents cbxSelection As System.Windows.Forms.CheckBox
    Friend WithEvents pcbCrossSection As System.Windows.Forms.PictureBox
    Friend WithEvents lblCS As System.Windows.Forms.Label
    Friend WithEvents gbElastic As System.Windows.Forms.GroupBox
    Friend WithEvents cbxElastic As System.Windows.Forms.CheckBox
    Friend WithEvents tbxThresholdElastic As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
