<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AppInfoForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblDemo = New System.Windows.Forms.Label()
        Me.lblVersionText = New System.Windows.Forms.Label()
        Me.btnManual = New System.Windows.Forms.Button()
        Me.BtnReleases = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAppName = New System.Windows.Forms.Label()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSupport = New System.Windows.Forms.Button()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.White
        Me.lblVersion.Font = New System.Drawing.Font("Roboto", 8.25!)
        Me.lblVersion.Location = New System.Drawing.Point(326, 143)
        Me.lblVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(212, 33)
        Me.lblVersion.TabIndex = 34
        Me.lblVersion.Text = "Version:"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(594, 50)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Info"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDemo
        '
        Me.lblDemo.BackColor = System.Drawing.Color.White
        Me.lblDemo.Font = New System.Drawing.Font("Roboto", 8.25!)
        Me.lblDemo.ForeColor = System.Drawing.Color.Red
        Me.lblDemo.Location = New System.Drawing.Point(275, 109)
        Me.lblDemo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDemo.Name = "lblDemo"
        Me.lblDemo.Size = New System.Drawing.Size(315, 30)
        Me.lblDemo.TabIndex = 31
        Me.lblDemo.Text = "Demo Version"
        Me.lblDemo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDemo.Visible = False
        '
        'lblVersionText
        '
        Me.lblVersionText.BackColor = System.Drawing.Color.White
        Me.lblVersionText.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersionText.Location = New System.Drawing.Point(275, 144)
        Me.lblVersionText.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVersionText.Name = "lblVersionText"
        Me.lblVersionText.Size = New System.Drawing.Size(150, 30)
        Me.lblVersionText.TabIndex = 30
        Me.lblVersionText.Text = "Version:"
        Me.lblVersionText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnManual
        '
        Me.btnManual.BackColor = System.Drawing.Color.Red
        Me.btnManual.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnManual.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnManual.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnManual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManual.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnManual.ForeColor = System.Drawing.Color.White
        Me.btnManual.Location = New System.Drawing.Point(470, 293)
        Me.btnManual.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnManual.Name = "btnManual"
        Me.btnManual.Size = New System.Drawing.Size(105, 36)
        Me.btnManual.TabIndex = 29
        Me.btnManual.Text = "Manual"
        Me.btnManual.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnManual.UseVisualStyleBackColor = False
        '
        'BtnReleases
        '
        Me.BtnReleases.BackColor = System.Drawing.Color.Red
        Me.BtnReleases.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnReleases.FlatAppearance.BorderSize = 0
        Me.BtnReleases.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.BtnReleases.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.BtnReleases.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnReleases.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.BtnReleases.ForeColor = System.Drawing.Color.White
        Me.BtnReleases.Location = New System.Drawing.Point(350, 293)
        Me.BtnReleases.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnReleases.Name = "BtnReleases"
        Me.BtnReleases.Size = New System.Drawing.Size(112, 36)
        Me.BtnReleases.TabIndex = 28
        Me.BtnReleases.Text = "Release Info"
        Me.BtnReleases.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(275, 179)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(263, 30)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "© Welravik Solutions AG"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAppName
        '
        Me.lblAppName.BackColor = System.Drawing.Color.White
        Me.lblAppName.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblAppName.Location = New System.Drawing.Point(275, 74)
        Me.lblAppName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAppName.Name = "lblAppName"
        Me.lblAppName.Size = New System.Drawing.Size(315, 30)
        Me.lblAppName.TabIndex = 24
        Me.lblAppName.Text = "AxisVM Plugin"
        Me.lblAppName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbLogo
        '
        Me.pbLogo.BackColor = System.Drawing.Color.White
        Me.pbLogo.Image = Global.Welravik.Apps.Core.My.Resources.Resources.solutions_logo
        Me.pbLogo.Location = New System.Drawing.Point(25, 74)
        Me.pbLogo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(180, 180)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogo.TabIndex = 23
        Me.pbLogo.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 600.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 350.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1429, 816)
        Me.TableLayoutPanel1.TabIndex = 35
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnSupport)
        Me.Panel1.Controls.Add(Me.lblVersion)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.pbLogo)
        Me.Panel1.Controls.Add(Me.lblAppName)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lblDemo)
        Me.Panel1.Controls.Add(Me.lblVersionText)
        Me.Panel1.Controls.Add(Me.btnManual)
        Me.Panel1.Controls.Add(Me.BtnReleases)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(417, 236)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(594, 344)
        Me.Panel1.TabIndex = 0
        '
        'btnSupport
        '
        Me.btnSupport.BackColor = System.Drawing.Color.Red
        Me.btnSupport.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSupport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnSupport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnSupport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSupport.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSupport.ForeColor = System.Drawing.Color.White
        Me.btnSupport.Location = New System.Drawing.Point(237, 293)
        Me.btnSupport.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.Size = New System.Drawing.Size(105, 36)
        Me.btnSupport.TabIndex = 35
        Me.btnSupport.Text = "Support"
        Me.btnSupport.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnSupport.UseVisualStyleBackColor = False
        '
        'AppInfoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1429, 816)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Roboto Condensed", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AppInfoForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "INFO"
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblVersion As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblDemo As Label
    Friend WithEvents lblVersionText As Label
    Friend WithEvents btnManual As Button
    Friend WithEvents BtnReleases As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents lblAppName As Label
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnSupport As Button
End Class
