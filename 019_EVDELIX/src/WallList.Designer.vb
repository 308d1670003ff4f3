<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WallList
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
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WallList))
        Me.dgWall = New System.Windows.Forms.DataGridView()
        Me.clWallNumer = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.clPlastic = New System.Windows.Forms.DataGridViewImageColumn()
        Me.clElastic = New System.Windows.Forms.DataGridViewImageColumn()
        Me.clFoundation = New System.Windows.Forms.DataGridViewImageColumn()
        Me.clCheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btn_Bericht = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me._RichTextBox2 = New EVDELIX.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl()
        Me._RichTextBox1 = New EVDELIX.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl()
        CType(Me.dgWall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgWall
        '
        Me.dgWall.AllowUserToAddRows = False
        Me.dgWall.AllowUserToDeleteRows = False
        Me.dgWall.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgWall.BackgroundColor = System.Drawing.Color.White
        Me.dgWall.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgWall.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Padding = New System.Windows.Forms.Padding(10)
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgWall.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgWall.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgWall.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clWallNumer, Me.clPlastic, Me.clElastic, Me.clFoundation, Me.clCheck})
        Me.dgWall.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Roboto", 9.0!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgWall.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgWall.EnableHeadersVisualStyles = False
        Me.dgWall.GridColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.dgWall.Location = New System.Drawing.Point(14, 13)
        Me.dgWall.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.dgWall.MultiSelect = False
        Me.dgWall.Name = "dgWall"
        Me.dgWall.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgWall.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Roboto", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.dgWall.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgWall.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgWall.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.dgWall.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgWall.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.dgWall.Size = New System.Drawing.Size(587, 244)
        Me.dgWall.TabIndex = 0
        '
        'clWallNumer
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(176, Byte), Integer))
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.White
        Me.clWallNumer.DefaultCellStyle = DataGridViewCellStyle16
        Me.clWallNumer.FillWeight = 60.0!
        Me.clWallNumer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.clWallNumer.HeaderText = "Wand"
        Me.clWallNumer.Name = "clWallNumer"
        Me.clWallNumer.ReadOnly = True
        Me.clWallNumer.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clWallNumer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'clPlastic
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.NullValue = Nothing
        Me.clPlastic.DefaultCellStyle = DataGridViewCellStyle21
        Me.clPlastic.FillWeight = 80.0!
        Me.clPlastic.HeaderText = "Plastisch"
        Me.clPlastic.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.clPlastic.Name = "clPlastic"
        Me.clPlastic.ReadOnly = True
        Me.clPlastic.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clPlastic.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'clElastic
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle22.NullValue = Nothing
        Me.clElastic.DefaultCellStyle = DataGridViewCellStyle22
        Me.clElastic.FillWeight = 80.0!
        Me.clElastic.HeaderText = "Elastisch"
        Me.clElastic.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.clElastic.Name = "clElastic"
        Me.clElastic.ReadOnly = True
        Me.clElastic.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clElastic.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'clFoundation
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle23.NullValue = Nothing
        Me.clFoundation.DefaultCellStyle = DataGridViewCellStyle23
        Me.clFoundation.FillWeight = 120.0!
        Me.clFoundation.HeaderText = "Wandfundation"
        Me.clFoundation.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.clFoundation.Name = "clFoundation"
        Me.clFoundation.ReadOnly = True
        Me.clFoundation.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clFoundation.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'clCheck
        '
        Me.clCheck.FillWeight = 60.0!
        Me.clCheck.HeaderText = "Bericht"
        Me.clCheck.Name = "clCheck"
        '
        'btn_Bericht
        '
        Me.btn_Bericht.BackColor = System.Drawing.Color.Red
        Me.btn_Bericht.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_Bericht.FlatAppearance.BorderSize = 0
        Me.btn_Bericht.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btn_Bericht.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btn_Bericht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bericht.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btn_Bericht.ForeColor = System.Drawing.Color.White
        Me.btn_Bericht.Location = New System.Drawing.Point(449, 263)
        Me.btn_Bericht.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn_Bericht.Name = "btn_Bericht"
        Me.btn_Bericht.Size = New System.Drawing.Size(152, 61)
        Me.btn_Bericht.TabIndex = 2
        Me.btn_Bericht.Text = "Bericht erstellen"
        Me.btn_Bericht.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Bericht"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(608, 13)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(493, 244)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        '_RichTextBox2
        '
        Me._RichTextBox2.Location = New System.Drawing.Point(1134, 208)
        Me._RichTextBox2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me._RichTextBox2.Name = "_RichTextBox2"
        Me._RichTextBox2.Size = New System.Drawing.Size(210, 49)
        Me._RichTextBox2.TabIndex = 11
        Me._RichTextBox2.Text = ""
        Me._RichTextBox2.Visible = False
        '
        '_RichTextBox1
        '
        Me._RichTextBox1.Location = New System.Drawing.Point(1134, 13)
        Me._RichTextBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me._RichTextBox1.Name = "_RichTextBox1"
        Me._RichTextBox1.Size = New System.Drawing.Size(210, 188)
        Me._RichTextBox1.TabIndex = 10
        Me._RichTextBox1.Text = ""
        Me._RichTextBox1.Visible = False
        '
        'WallList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1110, 332)
        Me.Controls.Add(Me._RichTextBox2)
        Me.Controls.Add(Me._RichTextBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btn_Bericht)
        Me.Controls.Add(Me.dgWall)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WallList"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Liste von Wänden"
        CType(Me.dgWall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgWall As System.Windows.Forms.DataGridView
    Friend WithEvents btn_Bericht As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents clWallNumer As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents clPlastic As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents clElastic As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents clFoundation As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents clCheck As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _RichTextBox1 As RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
    Friend WithEvents _RichTextBox2 As RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
End Class
