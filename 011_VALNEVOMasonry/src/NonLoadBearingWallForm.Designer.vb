<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NonLoadBearingWallForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NonLoadBearingWallForm))
        Me.cbComponent = New System.Windows.Forms.ComboBox()
        Me.lblFall = New System.Windows.Forms.Label()
        Me.rbWandLoeschen = New System.Windows.Forms.RadioButton()
        Me.rbEigengewichtLoeschen = New System.Windows.Forms.RadioButton()
        Me.rbNurLast = New System.Windows.Forms.RadioButton()
        Me.gbEinstellungen = New System.Windows.Forms.GroupBox()
        Me.gbWeitere = New System.Windows.Forms.GroupBox()
        Me.goBack = New System.Windows.Forms.Button()
        Me.delMesh = New System.Windows.Forms.Button()
        Me.Button_Close = New System.Windows.Forms.Button()
        Me.BtnSelectionWalls = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.btnSupport = New System.Windows.Forms.Button()
        Me.gbEinstellungen.SuspendLayout()
        Me.gbWeitere.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbComponent
        '
        Me.cbComponent.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbComponent.FormattingEnabled = True
        Me.cbComponent.Location = New System.Drawing.Point(12, 162)
        Me.cbComponent.Name = "cbComponent"
        Me.cbComponent.Size = New System.Drawing.Size(339, 22)
        Me.cbComponent.TabIndex = 82
        '
        'lblFall
        '
        Me.lblFall.AutoSize = True
        Me.lblFall.BackColor = System.Drawing.Color.Transparent
        Me.lblFall.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblFall.Location = New System.Drawing.Point(9, 140)
        Me.lblFall.Name = "lblFall"
        Me.lblFall.Size = New System.Drawing.Size(195, 14)
        Me.lblFall.TabIndex = 84
        Me.lblFall.Text = "Lastfall für die generierte Linienlast"
        Me.lblFall.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbWandLoeschen
        '
        Me.rbWandLoeschen.AutoSize = True
        Me.rbWandLoeschen.Location = New System.Drawing.Point(6, 21)
        Me.rbWandLoeschen.Name = "rbWandLoeschen"
        Me.rbWandLoeschen.Size = New System.Drawing.Size(265, 18)
        Me.rbWandLoeschen.TabIndex = 88
        Me.rbWandLoeschen.Text = "Last setzen und Wand vom Modell entfernen"
        Me.rbWandLoeschen.UseVisualStyleBackColor = True
        '
        'rbEigengewichtLoeschen
        '
        Me.rbEigengewichtLoeschen.AutoSize = True
        Me.rbEigengewichtLoeschen.Location = New System.Drawing.Point(6, 44)
        Me.rbEigengewichtLoeschen.Name = "rbEigengewichtLoeschen"
        Me.rbEigengewichtLoeschen.Size = New System.Drawing.Size(261, 18)
        Me.rbEigengewichtLoeschen.TabIndex = 89
        Me.rbEigengewichtLoeschen.Text = "Last setzen und Wandeigengewicht löschen"
        Me.rbEigengewichtLoeschen.UseVisualStyleBackColor = True
        '
        'rbNurLast
        '
        Me.rbNurLast.AutoSize = True
        Me.rbNurLast.Checked = True
        Me.rbNurLast.Location = New System.Drawing.Point(6, 67)
        Me.rbNurLast.Name = "rbNurLast"
        Me.rbNurLast.Size = New System.Drawing.Size(107, 18)
        Me.rbNurLast.TabIndex = 90
        Me.rbNurLast.TabStop = True
        Me.rbNurLast.Text = "nur Last setzen"
        Me.rbNurLast.UseVisualStyleBackColor = True
        '
        'gbEinstellungen
        '
        Me.gbEinstellungen.Controls.Add(Me.rbEigengewichtLoeschen)
        Me.gbEinstellungen.Controls.Add(Me.rbWandLoeschen)
        Me.gbEinstellungen.Controls.Add(Me.rbNurLast)
        Me.gbEinstellungen.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbEinstellungen.Location = New System.Drawing.Point(12, 190)
        Me.gbEinstellungen.Name = "gbEinstellungen"
        Me.gbEinstellungen.Size = New System.Drawing.Size(342, 90)
        Me.gbEinstellungen.TabIndex = 93
        Me.gbEinstellungen.TabStop = False
        Me.gbEinstellungen.Text = "Einstellungen"
        '
        'gbWeitere
        '
        Me.gbWeitere.Controls.Add(Me.goBack)
        Me.gbWeitere.Controls.Add(Me.delMesh)
        Me.gbWeitere.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbWeitere.Location = New System.Drawing.Point(12, 286)
        Me.gbWeitere.Name = "gbWeitere"
        Me.gbWeitere.Size = New System.Drawing.Size(341, 84)
        Me.gbWeitere.TabIndex = 94
        Me.gbWeitere.TabStop = False
        Me.gbWeitere.Text = "Weitere Funktionen"
        '
        'goBack
        '
        Me.goBack.BackColor = System.Drawing.Color.Red
        Me.goBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.goBack.FlatAppearance.BorderSize = 0
        Me.goBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.goBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.goBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.goBack.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.goBack.ForeColor = System.Drawing.Color.White
        Me.goBack.Location = New System.Drawing.Point(18, 23)
        Me.goBack.Name = "goBack"
        Me.goBack.Size = New System.Drawing.Size(121, 45)
        Me.goBack.TabIndex = 86
        Me.goBack.Text = "Rückgängig"
        Me.goBack.UseVisualStyleBackColor = False
        '
        'delMesh
        '
        Me.delMesh.BackColor = System.Drawing.Color.Red
        Me.delMesh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.delMesh.FlatAppearance.BorderSize = 0
        Me.delMesh.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.delMesh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.delMesh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.delMesh.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.delMesh.ForeColor = System.Drawing.Color.White
        Me.delMesh.Location = New System.Drawing.Point(150, 23)
        Me.delMesh.Name = "delMesh"
        Me.delMesh.Size = New System.Drawing.Size(121, 45)
        Me.delMesh.TabIndex = 87
        Me.delMesh.Text = "Netz löschen"
        Me.delMesh.UseVisualStyleBackColor = False
        '
        'Button_Close
        '
        Me.Button_Close.BackColor = System.Drawing.Color.Red
        Me.Button_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Close.FlatAppearance.BorderSize = 0
        Me.Button_Close.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.Button_Close.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.Button_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Close.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Close.ForeColor = System.Drawing.Color.White
        Me.Button_Close.Location = New System.Drawing.Point(116, 376)
        Me.Button_Close.Name = "Button_Close"
        Me.Button_Close.Size = New System.Drawing.Size(116, 45)
        Me.Button_Close.TabIndex = 27
        Me.Button_Close.Text = "Schliessen"
        Me.Button_Close.UseVisualStyleBackColor = False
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
        Me.BtnSelectionWalls.Location = New System.Drawing.Point(238, 376)
        Me.BtnSelectionWalls.Name = "BtnSelectionWalls"
        Me.BtnSelectionWalls.Size = New System.Drawing.Size(113, 45)
        Me.BtnSelectionWalls.TabIndex = 26
        Me.BtnSelectionWalls.Text = "Auswahl"
        Me.BtnSelectionWalls.UseVisualStyleBackColor = False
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
        Me.Panel3.Size = New System.Drawing.Size(366, 44)
        Me.Panel3.TabIndex = 95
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
        Me.Panel4.Size = New System.Drawing.Size(366, 79)
        Me.Panel4.TabIndex = 96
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
        Me.cbSprache.Items.AddRange(New Object() {"DE", "FR", "EN"})
        Me.cbSprache.Location = New System.Drawing.Point(289, 11)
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
        Me.btnSupport.TabIndex = 4
        Me.btnSupport.Text = "Support"
        Me.btnSupport.UseVisualStyleBackColor = True
        '
        'NonLoadBearingWallForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(366, 431)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.gbWeitere)
        Me.Controls.Add(Me.gbEinstellungen)
        Me.Controls.Add(Me.lblFall)
        Me.Controls.Add(Me.cbComponent)
        Me.Controls.Add(Me.Button_Close)
        Me.Controls.Add(Me.BtnSelectionWalls)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NonLoadBearingWallForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nicht tragende Mauerwerkswände"
        Me.gbEinstellungen.ResumeLayout(False)
        Me.gbEinstellungen.PerformLayout()
        Me.gbWeitere.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnSelectionWalls As System.Windows.Forms.Button
    Friend WithEvents Button_Close As System.Windows.Forms.Button
    Friend WithEvents cbComponent As System.Windows.Forms.ComboBox
    Friend WithEvents lblFall As System.Windows.Forms.Label
    Friend WithEvents goBack As System.Windows.Forms.Button
    Friend WithEvents delMesh As System.Windows.Forms.Button
    Friend WithEvents rbWandLoeschen As System.Windows.Forms.RadioButton
    Friend WithEvents rbEigengewichtLoeschen As System.Windows.Forms.RadioButton
    Friend WithEvents rbNurLast As System.Windows.Forms.RadioButton
    Friend WithEvents gbEinstellungen As System.Windows.Forms.GroupBox
    Friend WithEvents gbWeitere As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnInfo As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents cbSprache As ComboBox
    Friend WithEvents btnSupport As Button
End Class
