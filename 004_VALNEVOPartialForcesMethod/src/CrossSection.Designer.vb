<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CrossSection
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
        Me.picCrossSectionDialog = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.picCrossSection = New System.Windows.Forms.PictureBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.rbtMeasureMM = New System.Windows.Forms.RadioButton()
        Me.rbtMeasureCM = New System.Windows.Forms.RadioButton()
        Me.rbtMeasureM = New System.Windows.Forms.RadioButton()
        Me.tbxYqu = New System.Windows.Forms.TextBox()
        Me.tbxTgu = New System.Windows.Forms.TextBox()
        Me.tbxBu = New System.Windows.Forms.TextBox()
        Me.tbxHss = New System.Windows.Forms.TextBox()
        Me.tbxTss = New System.Windows.Forms.TextBox()
        Me.tbxYqo = New System.Windows.Forms.TextBox()
        Me.tbxTgo = New System.Windows.Forms.TextBox()
        Me.lblYqu = New System.Windows.Forms.Label()
        Me.lblTgu = New System.Windows.Forms.Label()
        Me.lblBu = New System.Windows.Forms.Label()
        Me.lblHss = New System.Windows.Forms.Label()
        Me.lblTss = New System.Windows.Forms.Label()
        Me.lblTgo = New System.Windows.Forms.Label()
        Me.lblBo = New System.Windows.Forms.Label()
        Me.lblYqo = New System.Windows.Forms.Label()
        Me.btnOKDialog = New System.Windows.Forms.Button()
        Me.tbxBo = New System.Windows.Forms.TextBox()
        CType(Me.picCrossSectionDialog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picCrossSection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picCrossSectionDialog
        '
        Me.picCrossSectionDialog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCrossSectionDialog.Location = New System.Drawing.Point(14, 13)
        Me.picCrossSectionDialog.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picCrossSectionDialog.Name = "picCrossSectionDialog"
        Me.picCrossSectionDialog.Size = New System.Drawing.Size(386, 400)
        Me.picCrossSectionDialog.TabIndex = 0
        Me.picCrossSectionDialog.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.picCrossSection)
        Me.GroupBox1.Controls.Add(Me.btnCancel)
        Me.GroupBox1.Controls.Add(Me.rbtMeasureMM)
        Me.GroupBox1.Controls.Add(Me.rbtMeasureCM)
        Me.GroupBox1.Controls.Add(Me.rbtMeasureM)
        Me.GroupBox1.Controls.Add(Me.tbxYqu)
        Me.GroupBox1.Controls.Add(Me.tbxTgu)
        Me.GroupBox1.Controls.Add(Me.tbxBu)
        Me.GroupBox1.Controls.Add(Me.tbxHss)
        Me.GroupBox1.Controls.Add(Me.tbxTss)
        Me.GroupBox1.Controls.Add(Me.tbxYqo)
        Me.GroupBox1.Controls.Add(Me.tbxTgo)
        Me.GroupBox1.Controls.Add(Me.lblYqu)
        Me.GroupBox1.Controls.Add(Me.lblTgu)
        Me.GroupBox1.Controls.Add(Me.lblBu)
        Me.GroupBox1.Controls.Add(Me.lblHss)
        Me.GroupBox1.Controls.Add(Me.lblTss)
        Me.GroupBox1.Controls.Add(Me.lblTgo)
        Me.GroupBox1.Controls.Add(Me.lblBo)
        Me.GroupBox1.Controls.Add(Me.lblYqo)
        Me.GroupBox1.Controls.Add(Me.btnOKDialog)
        Me.GroupBox1.Controls.Add(Me.tbxBo)
        Me.GroupBox1.Location = New System.Drawing.Point(407, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(505, 401)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " "
        '
        'picCrossSection
        '
        Me.picCrossSection.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCrossSection.Image = My.Resources.Resources.crosssection
        Me.picCrossSection.Location = New System.Drawing.Point(243, 153)
        Me.picCrossSection.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picCrossSection.Name = "picCrossSection"
        Me.picCrossSection.Size = New System.Drawing.Size(252, 241)
        Me.picCrossSection.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picCrossSection.TabIndex = 22
        Me.picCrossSection.TabStop = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Red
        Me.btnCancel.FlatAppearance.BorderSize = 0
        Me.btnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(125, 334)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 37)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'rbtMeasureMM
        '
        Me.rbtMeasureMM.AutoSize = True
        Me.rbtMeasureMM.Location = New System.Drawing.Point(243, 104)
        Me.rbtMeasureMM.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rbtMeasureMM.Name = "rbtMeasureMM"
        Me.rbtMeasureMM.Size = New System.Drawing.Size(47, 18)
        Me.rbtMeasureMM.TabIndex = 20
        Me.rbtMeasureMM.Text = "mm"
        Me.rbtMeasureMM.UseVisualStyleBackColor = True
        '
        'rbtMeasureCM
        '
        Me.rbtMeasureCM.AutoSize = True
        Me.rbtMeasureCM.Location = New System.Drawing.Point(243, 79)
        Me.rbtMeasureCM.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rbtMeasureCM.Name = "rbtMeasureCM"
        Me.rbtMeasureCM.Size = New System.Drawing.Size(42, 18)
        Me.rbtMeasureCM.TabIndex = 19
        Me.rbtMeasureCM.Text = "cm"
        Me.rbtMeasureCM.UseVisualStyleBackColor = True
        '
        'rbtMeasureM
        '
        Me.rbtMeasureM.AutoSize = True
        Me.rbtMeasureM.Checked = True
        Me.rbtMeasureM.Location = New System.Drawing.Point(243, 53)
        Me.rbtMeasureM.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rbtMeasureM.Name = "rbtMeasureM"
        Me.rbtMeasureM.Size = New System.Drawing.Size(36, 18)
        Me.rbtMeasureM.TabIndex = 18
        Me.rbtMeasureM.TabStop = True
        Me.rbtMeasureM.Text = "m"
        Me.rbtMeasureM.UseVisualStyleBackColor = True
        '
        'tbxYqu
        '
        Me.tbxYqu.Location = New System.Drawing.Point(96, 286)
        Me.tbxYqu.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxYqu.Name = "tbxYqu"
        Me.tbxYqu.Size = New System.Drawing.Size(116, 22)
        Me.tbxYqu.TabIndex = 17
        '
        'tbxTgu
        '
        Me.tbxTgu.Location = New System.Drawing.Point(96, 253)
        Me.tbxTgu.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxTgu.Name = "tbxTgu"
        Me.tbxTgu.Size = New System.Drawing.Size(116, 22)
        Me.tbxTgu.TabIndex = 16
        '
        'tbxBu
        '
        Me.tbxBu.Location = New System.Drawing.Point(96, 220)
        Me.tbxBu.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxBu.Name = "tbxBu"
        Me.tbxBu.Size = New System.Drawing.Size(116, 22)
        Me.tbxBu.TabIndex = 15
        '
        'tbxHss
        '
        Me.tbxHss.Location = New System.Drawing.Point(96, 186)
        Me.tbxHss.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxHss.Name = "tbxHss"
        Me.tbxHss.Size = New System.Drawing.Size(116, 22)
        Me.tbxHss.TabIndex = 14
        '
        'tbxTss
        '
        Me.tbxTss.Location = New System.Drawing.Point(96, 153)
        Me.tbxTss.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxTss.Name = "tbxTss"
        Me.tbxTss.Size = New System.Drawing.Size(116, 22)
        Me.tbxTss.TabIndex = 13
        '
        'tbxYqo
        '
        Me.tbxYqo.Location = New System.Drawing.Point(96, 120)
        Me.tbxYqo.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxYqo.Name = "tbxYqo"
        Me.tbxYqo.Size = New System.Drawing.Size(116, 22)
        Me.tbxYqo.TabIndex = 12
        '
        'tbxTgo
        '
        Me.tbxTgo.Location = New System.Drawing.Point(96, 86)
        Me.tbxTgo.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxTgo.Name = "tbxTgo"
        Me.tbxTgo.Size = New System.Drawing.Size(116, 22)
        Me.tbxTgo.TabIndex = 11
        '
        'lblYqu
        '
        Me.lblYqu.AutoSize = True
        Me.lblYqu.Location = New System.Drawing.Point(22, 294)
        Me.lblYqu.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYqu.Name = "lblYqu"
        Me.lblYqu.Size = New System.Drawing.Size(25, 14)
        Me.lblYqu.TabIndex = 10
        Me.lblYqu.Text = "y_u"
        '
        'lblTgu
        '
        Me.lblTgu.AutoSize = True
        Me.lblTgu.Location = New System.Drawing.Point(22, 261)
        Me.lblTgu.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTgu.Name = "lblTgu"
        Me.lblTgu.Size = New System.Drawing.Size(23, 14)
        Me.lblTgu.TabIndex = 9
        Me.lblTgu.Text = "t_u"
        '
        'lblBu
        '
        Me.lblBu.AutoSize = True
        Me.lblBu.Location = New System.Drawing.Point(22, 227)
        Me.lblBu.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBu.Name = "lblBu"
        Me.lblBu.Size = New System.Drawing.Size(26, 14)
        Me.lblBu.TabIndex = 8
        Me.lblBu.Text = "b_u"
        '
        'lblHss
        '
        Me.lblHss.AutoSize = True
        Me.lblHss.Location = New System.Drawing.Point(22, 194)
        Me.lblHss.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHss.Name = "lblHss"
        Me.lblHss.Size = New System.Drawing.Size(25, 14)
        Me.lblHss.TabIndex = 7
        Me.lblHss.Text = "h_s"
        '
        'lblTss
        '
        Me.lblTss.AutoSize = True
        Me.lblTss.Location = New System.Drawing.Point(22, 160)
        Me.lblTss.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTss.Name = "lblTss"
        Me.lblTss.Size = New System.Drawing.Size(22, 14)
        Me.lblTss.TabIndex = 6
        Me.lblTss.Text = "t_s"
        '
        'lblTgo
        '
        Me.lblTgo.AutoSize = True
        Me.lblTgo.Location = New System.Drawing.Point(22, 94)
        Me.lblTgo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTgo.Name = "lblTgo"
        Me.lblTgo.Size = New System.Drawing.Size(23, 14)
        Me.lblTgo.TabIndex = 5
        Me.lblTgo.Text = "t_o"
        '
        'lblBo
        '
        Me.lblBo.AutoSize = True
        Me.lblBo.Location = New System.Drawing.Point(22, 60)
        Me.lblBo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBo.Name = "lblBo"
        Me.lblBo.Size = New System.Drawing.Size(26, 14)
        Me.lblBo.TabIndex = 4
        Me.lblBo.Text = "b_o"
        '
        'lblYqo
        '
        Me.lblYqo.AutoSize = True
        Me.lblYqo.Location = New System.Drawing.Point(22, 127)
        Me.lblYqo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYqo.Name = "lblYqo"
        Me.lblYqo.Size = New System.Drawing.Size(25, 14)
        Me.lblYqo.TabIndex = 3
        Me.lblYqo.Text = "y_o"
        '
        'btnOKDialog
        '
        Me.btnOKDialog.BackColor = System.Drawing.Color.Red
        Me.btnOKDialog.FlatAppearance.BorderSize = 0
        Me.btnOKDialog.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnOKDialog.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnOKDialog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOKDialog.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnOKDialog.ForeColor = System.Drawing.Color.White
        Me.btnOKDialog.Location = New System.Drawing.Point(26, 334)
        Me.btnOKDialog.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnOKDialog.Name = "btnOKDialog"
        Me.btnOKDialog.Size = New System.Drawing.Size(88, 37)
        Me.btnOKDialog.TabIndex = 2
        Me.btnOKDialog.Text = "OK"
        Me.btnOKDialog.UseVisualStyleBackColor = False
        '
        'tbxBo
        '
        Me.tbxBo.Location = New System.Drawing.Point(96, 53)
        Me.tbxBo.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxBo.Name = "tbxBo"
        Me.tbxBo.Size = New System.Drawing.Size(116, 22)
        Me.tbxBo.TabIndex = 1
        '
        'CrossSection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(922, 426)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.picCrossSectionDialog)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "CrossSection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cross Section"
        CType(Me.picCrossSectionDialog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picCrossSection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picCrossSectionDialog As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOKDialog As System.Windows.Forms.Button
    Friend WithEvents tbxBo As System.Windows.Forms.TextBox
    Friend WithEvents lblYqu As System.Windows.Forms.Label
    Friend WithEvents lblTgu As System.Windows.Forms.Label
    Friend WithEvents lblBu As System.Windows.Forms.Label
    Friend WithEvents lblHss As System.Windows.Forms.Label
    Friend WithEvents lblTss As System.Windows.Forms.Label
    Friend WithEvents lblTgo As System.Windows.Forms.Label
    Friend WithEvents lblBo As System.Windows.Forms.Label
    Friend WithEvents lblYqo As System.Windows.Forms.Label
    Friend WithEvents tbxYqu As System.Windows.Forms.TextBox
    Friend WithEvents tbxTgu As System.Windows.Forms.TextBox
    Friend WithEvents tbxBu As System.Windows.Forms.TextBox
    Friend WithEvents tbxHss As System.Windows.Forms.TextBox
    Friend WithEvents tbxTss As System.Windows.Forms.TextBox
    Friend WithEvents tbxYqo As System.Windows.Forms.TextBox
    Friend WithEvents tbxTgo As System.Windows.Forms.TextBox
    Friend WithEvents rbtMeasureM As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMeasureCM As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMeasureMM As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents picCrossSection As System.Windows.Forms.PictureBox
End Class
