Imports AxisVM

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Edge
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Edge))
        Me.gbParams = New System.Windows.Forms.GroupBox()
        Me.tbxKzz = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbxKyy = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbxKxx = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbxKz = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbxKy = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbxKx = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbOptions = New System.Windows.Forms.GroupBox()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.rbSelected = New System.Windows.Forms.RadioButton()
        Me.rbAll = New System.Windows.Forms.RadioButton()
        Me.gbPosition = New System.Windows.Forms.GroupBox()
        Me.lblTolerance2 = New System.Windows.Forms.Label()
        Me.lblTolerance = New System.Windows.Forms.Label()
        Me.tbxTolTop = New System.Windows.Forms.TextBox()
        Me.cbxTop = New System.Windows.Forms.CheckBox()
        Me.tbxTolBottom = New System.Windows.Forms.TextBox()
        Me.cbxBottom = New System.Windows.Forms.CheckBox()
        Me.cbxPreserve = New System.Windows.Forms.CheckBox()
        Me.btnSet = New System.Windows.Forms.Button()
        Me.tbxInfo = New System.Windows.Forms.TextBox()
        Me.lblHint = New System.Windows.Forms.Label()
        Me.prbLoading = New System.Windows.Forms.ProgressBar()
        Me.tsTable = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.btnSupport = New System.Windows.Forms.Button()
        Me.gbParams.SuspendLayout()
        Me.gbOptions.SuspendLayout()
        Me.gbPosition.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbParams
        '
        Me.gbParams.Controls.Add(Me.tbxKzz)
        Me.gbParams.Controls.Add(Me.Label6)
        Me.gbParams.Controls.Add(Me.tbxKyy)
        Me.gbParams.Controls.Add(Me.Label5)
        Me.gbParams.Controls.Add(Me.tbxKxx)
        Me.gbParams.Controls.Add(Me.Label4)
        Me.gbParams.Controls.Add(Me.tbxKz)
        Me.gbParams.Controls.Add(Me.Label3)
        Me.gbParams.Controls.Add(Me.tbxKy)
        Me.gbParams.Controls.Add(Me.Label2)
        Me.gbParams.Controls.Add(Me.tbxKx)
        Me.gbParams.Controls.Add(Me.Label1)
        Me.gbParams.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbParams.Location = New System.Drawing.Point(13, 141)
        Me.gbParams.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbParams.Name = "gbParams"
        Me.gbParams.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbParams.Size = New System.Drawing.Size(233, 221)
        Me.gbParams.TabIndex = 0
        Me.gbParams.TabStop = False
        Me.gbParams.Text = "Parameters"
        '
        'tbxKzz
        '
        Me.tbxKzz.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxKzz.Location = New System.Drawing.Point(139, 187)
        Me.tbxKzz.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxKzz.Name = "tbxKzz"
        Me.tbxKzz.Size = New System.Drawing.Size(87, 22)
        Me.tbxKzz.TabIndex = 11
        Me.tbxKzz.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label6.Location = New System.Drawing.Point(7, 191)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 14)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Kzz [kNm/rad/m]"
        '
        'tbxKyy
        '
        Me.tbxKyy.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxKyy.Location = New System.Drawing.Point(139, 156)
        Me.tbxKyy.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxKyy.Name = "tbxKyy"
        Me.tbxKyy.Size = New System.Drawing.Size(87, 22)
        Me.tbxKyy.TabIndex = 9
        Me.tbxKyy.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label5.Location = New System.Drawing.Point(7, 159)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 14)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Kyy [kNm/rad/m]"
        '
        'tbxKxx
        '
        Me.tbxKxx.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxKxx.Location = New System.Drawing.Point(139, 125)
        Me.tbxKxx.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxKxx.Name = "tbxKxx"
        Me.tbxKxx.Size = New System.Drawing.Size(87, 22)
        Me.tbxKxx.TabIndex = 7
        Me.tbxKxx.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(7, 128)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Kxx [kNm/rad/m]"
        '
        'tbxKz
        '
        Me.tbxKz.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxKz.Location = New System.Drawing.Point(139, 94)
        Me.tbxKz.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxKz.Name = "tbxKz"
        Me.tbxKz.Size = New System.Drawing.Size(87, 22)
        Me.tbxKz.TabIndex = 5
        Me.tbxKz.Text = "1E+8"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label3.Location = New System.Drawing.Point(7, 97)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 14)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Kz [kN/m/m]"
        '
        'tbxKy
        '
        Me.tbxKy.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxKy.Location = New System.Drawing.Point(139, 62)
        Me.tbxKy.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxKy.Name = "tbxKy"
        Me.tbxKy.Size = New System.Drawing.Size(87, 22)
        Me.tbxKy.TabIndex = 3
        Me.tbxKy.Text = "1E+8"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(7, 66)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Ky [kN/m/m]"
        '
        'tbxKx
        '
        Me.tbxKx.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxKx.Location = New System.Drawing.Point(139, 31)
        Me.tbxKx.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxKx.Name = "tbxKx"
        Me.tbxKx.Size = New System.Drawing.Size(87, 22)
        Me.tbxKx.TabIndex = 1
        Me.tbxKx.Text = "1E+8"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(7, 34)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Kx [kN/m/m]"
        '
        'gbOptions
        '
        Me.gbOptions.Controls.Add(Me.btnSelect)
        Me.gbOptions.Controls.Add(Me.rbSelected)
        Me.gbOptions.Controls.Add(Me.rbAll)
        Me.gbOptions.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbOptions.Location = New System.Drawing.Point(254, 141)
        Me.gbOptions.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbOptions.Name = "gbOptions"
        Me.gbOptions.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbOptions.Size = New System.Drawing.Size(233, 132)
        Me.gbOptions.TabIndex = 1
        Me.gbOptions.TabStop = False
        Me.gbOptions.Text = "Options"
        '
        'btnSelect
        '
        Me.btnSelect.BackColor = System.Drawing.Color.Red
        Me.btnSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelect.FlatAppearance.BorderSize = 0
        Me.btnSelect.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnSelect.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelect.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSelect.ForeColor = System.Drawing.Color.White
        Me.btnSelect.Location = New System.Drawing.Point(7, 85)
        Me.btnSelect.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(129, 37)
        Me.btnSelect.TabIndex = 2
        Me.btnSelect.Text = "Select"
        Me.btnSelect.UseVisualStyleBackColor = False
        '
        'rbSelected
        '
        Me.rbSelected.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbSelected.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbSelected.Location = New System.Drawing.Point(7, 45)
        Me.rbSelected.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rbSelected.Name = "rbSelected"
        Me.rbSelected.Size = New System.Drawing.Size(219, 34)
        Me.rbSelected.TabIndex = 1
        Me.rbSelected.Text = "Only selected"
        Me.rbSelected.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbSelected.UseVisualStyleBackColor = True
        '
        'rbAll
        '
        Me.rbAll.AutoSize = True
        Me.rbAll.Checked = True
        Me.rbAll.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbAll.Location = New System.Drawing.Point(7, 20)
        Me.rbAll.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(39, 18)
        Me.rbAll.TabIndex = 0
        Me.rbAll.TabStop = True
        Me.rbAll.Text = "All"
        Me.rbAll.UseVisualStyleBackColor = True
        '
        'gbPosition
        '
        Me.gbPosition.Controls.Add(Me.lblTolerance2)
        Me.gbPosition.Controls.Add(Me.lblTolerance)
        Me.gbPosition.Controls.Add(Me.tbxTolTop)
        Me.gbPosition.Controls.Add(Me.cbxTop)
        Me.gbPosition.Controls.Add(Me.tbxTolBottom)
        Me.gbPosition.Controls.Add(Me.cbxBottom)
        Me.gbPosition.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbPosition.Location = New System.Drawing.Point(254, 279)
        Me.gbPosition.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbPosition.Name = "gbPosition"
        Me.gbPosition.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbPosition.Size = New System.Drawing.Size(233, 83)
        Me.gbPosition.TabIndex = 2
        Me.gbPosition.TabStop = False
        Me.gbPosition.Text = "Position"
        '
        'lblTolerance2
        '
        Me.lblTolerance2.AutoSize = True
        Me.lblTolerance2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblTolerance2.Location = New System.Drawing.Point(88, 24)
        Me.lblTolerance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTolerance2.Name = "lblTolerance2"
        Me.lblTolerance2.Size = New System.Drawing.Size(79, 14)
        Me.lblTolerance2.TabIndex = 5
        Me.lblTolerance2.Text = "Tolerance [m]"
        '
        'lblTolerance
        '
        Me.lblTolerance.AutoSize = True
        Me.lblTolerance.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblTolerance.Location = New System.Drawing.Point(88, 52)
        Me.lblTolerance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTolerance.Name = "lblTolerance"
        Me.lblTolerance.Size = New System.Drawing.Size(79, 14)
        Me.lblTolerance.TabIndex = 2
        Me.lblTolerance.Text = "Tolerance [m]"
        '
        'tbxTolTop
        '
        Me.tbxTolTop.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxTolTop.Location = New System.Drawing.Point(175, 21)
        Me.tbxTolTop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxTolTop.Name = "tbxTolTop"
        Me.tbxTolTop.Size = New System.Drawing.Size(44, 22)
        Me.tbxTolTop.TabIndex = 4
        Me.tbxTolTop.Text = "0.01"
        '
        'cbxTop
        '
        Me.cbxTop.AutoSize = True
        Me.cbxTop.Checked = True
        Me.cbxTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxTop.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbxTop.Location = New System.Drawing.Point(10, 23)
        Me.cbxTop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbxTop.Name = "cbxTop"
        Me.cbxTop.Size = New System.Drawing.Size(46, 18)
        Me.cbxTop.TabIndex = 3
        Me.cbxTop.Text = "Top"
        Me.cbxTop.UseVisualStyleBackColor = True
        '
        'tbxTolBottom
        '
        Me.tbxTolBottom.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.tbxTolBottom.Location = New System.Drawing.Point(175, 49)
        Me.tbxTolBottom.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxTolBottom.Name = "tbxTolBottom"
        Me.tbxTolBottom.Size = New System.Drawing.Size(43, 22)
        Me.tbxTolBottom.TabIndex = 1
        Me.tbxTolBottom.Text = "0.01"
        '
        'cbxBottom
        '
        Me.cbxBottom.AutoSize = True
        Me.cbxBottom.Checked = True
        Me.cbxBottom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxBottom.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbxBottom.Location = New System.Drawing.Point(10, 51)
        Me.cbxBottom.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbxBottom.Name = "cbxBottom"
        Me.cbxBottom.Size = New System.Drawing.Size(66, 18)
        Me.cbxBottom.TabIndex = 0
        Me.cbxBottom.Text = "Bottom"
        Me.cbxBottom.UseVisualStyleBackColor = True
        '
        'cbxPreserve
        '
        Me.cbxPreserve.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbxPreserve.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbxPreserve.Location = New System.Drawing.Point(13, 365)
        Me.cbxPreserve.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbxPreserve.Name = "cbxPreserve"
        Me.cbxPreserve.Size = New System.Drawing.Size(233, 42)
        Me.cbxPreserve.TabIndex = 3
        Me.cbxPreserve.Text = "Preserve existing edge hinges"
        Me.cbxPreserve.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbxPreserve.UseVisualStyleBackColor = True
        Me.cbxPreserve.Visible = False
        '
        'btnSet
        '
        Me.btnSet.BackColor = System.Drawing.Color.Red
        Me.btnSet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSet.FlatAppearance.BorderSize = 0
        Me.btnSet.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnSet.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnSet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSet.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSet.ForeColor = System.Drawing.Color.White
        Me.btnSet.Location = New System.Drawing.Point(398, 370)
        Me.btnSet.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnSet.Name = "btnSet"
        Me.btnSet.Size = New System.Drawing.Size(91, 37)
        Me.btnSet.TabIndex = 4
        Me.btnSet.Text = "Set"
        Me.btnSet.UseVisualStyleBackColor = False
        '
        'tbxInfo
        '
        Me.tbxInfo.Location = New System.Drawing.Point(665, 10)
        Me.tbxInfo.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbxInfo.Multiline = True
        Me.tbxInfo.Name = "tbxInfo"
        Me.tbxInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxInfo.Size = New System.Drawing.Size(342, 434)
        Me.tbxInfo.TabIndex = 5
        '
        'lblHint
        '
        Me.lblHint.Font = New System.Drawing.Font("Roboto", 7.0!)
        Me.lblHint.Location = New System.Drawing.Point(10, 411)
        Me.lblHint.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHint.Name = "lblHint"
        Me.lblHint.Size = New System.Drawing.Size(227, 30)
        Me.lblHint.TabIndex = 9
        Me.lblHint.Text = "Hint: This option can make the process very slow"
        Me.lblHint.Visible = False
        '
        'prbLoading
        '
        Me.prbLoading.Location = New System.Drawing.Point(294, 411)
        Me.prbLoading.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.prbLoading.Name = "prbLoading"
        Me.prbLoading.Size = New System.Drawing.Size(195, 25)
        Me.prbLoading.TabIndex = 10
        '
        'tsTable
        '
        Me.tsTable.BackColor = System.Drawing.Color.Red
        Me.tsTable.FlatAppearance.BorderSize = 0
        Me.tsTable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.tsTable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.tsTable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tsTable.ForeColor = System.Drawing.Color.Red
        Me.tsTable.Image = My.Resources.Resources.table
        Me.tsTable.Location = New System.Drawing.Point(254, 370)
        Me.tsTable.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tsTable.Name = "tsTable"
        Me.tsTable.Size = New System.Drawing.Size(32, 37)
        Me.tsTable.TabIndex = 11
        Me.tsTable.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.tsTable.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.tsTable.UseVisualStyleBackColor = False
        Me.tsTable.Visible = False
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
        Me.btnCancel.Location = New System.Drawing.Point(294, 370)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 37)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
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
        Me.Panel3.Size = New System.Drawing.Size(495, 44)
        Me.Panel3.TabIndex = 97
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
        Me.Panel4.Size = New System.Drawing.Size(495, 79)
        Me.Panel4.TabIndex = 98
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
        Me.cbSprache.Location = New System.Drawing.Point(418, 11)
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
        'Edge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(495, 446)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.tsTable)
        Me.Controls.Add(Me.prbLoading)
        Me.Controls.Add(Me.lblHint)
        Me.Controls.Add(Me.tbxInfo)
        Me.Controls.Add(Me.btnSet)
        Me.Controls.Add(Me.cbxPreserve)
        Me.Controls.Add(Me.gbPosition)
        Me.Controls.Add(Me.gbOptions)
        Me.Controls.Add(Me.gbParams)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Edge"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Titel"
        Me.gbParams.ResumeLayout(False)
        Me.gbParams.PerformLayout()
        Me.gbOptions.ResumeLayout(False)
        Me.gbOptions.PerformLayout()
        Me.gbPosition.ResumeLayout(False)
        Me.gbPosition.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbParams As System.Windows.Forms.GroupBox
    Friend WithEvents tbxKzz As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbxKyy As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbxKxx As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbxKz As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbxKy As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbxKx As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbOptions As System.Windows.Forms.GroupBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents rbSelected As System.Windows.Forms.RadioButton
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents gbPosition As System.Windows.Forms.GroupBox
    Friend WithEvents cbxPreserve As System.Windows.Forms.CheckBox
    Friend WithEvents btnSet As System.Windows.Forms.Button
    Friend WithEvents lblTolerance2 As System.Windows.Forms.Label
    Friend WithEvents tbxTolTop As System.Windows.Forms.TextBox
    Friend WithEvents cbxTop As System.Windows.Forms.CheckBox
    Friend WithEvents lblTolerance As System.Windows.Forms.Label
    Friend WithEvents tbxTolBottom As System.Windows.Forms.TextBox
    Friend WithEvents cbxBottom As System.Windows.Forms.CheckBox
    Friend WithEvents tbxInfo As System.Windows.Forms.TextBox
    Friend WithEvents lblHint As System.Windows.Forms.Label
    Friend WithEvents prbLoading As System.Windows.Forms.ProgressBar
    Friend WithEvents tsTable As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents cbSprache As ComboBox
    Friend WithEvents btnSupport As Button
End Class
