<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbCheckTolerance = New System.Windows.Forms.GroupBox()
        Me.tbCT = New System.Windows.Forms.TextBox()
        Me.gbDesignCode = New System.Windows.Forms.GroupBox()
        Me.rbIDC_no = New System.Windows.Forms.RadioButton()
        Me.rbIDC_yes = New System.Windows.Forms.RadioButton()
        Me.gbLastfaelle = New System.Windows.Forms.GroupBox()
        Me.rbMLC_no = New System.Windows.Forms.RadioButton()
        Me.rbMLC_yes = New System.Windows.Forms.RadioButton()
        Me.gbFolien = New System.Windows.Forms.GroupBox()
        Me.rbML_no = New System.Windows.Forms.RadioButton()
        Me.rbML_yes = New System.Windows.Forms.RadioButton()
        Me.gbBenutzer = New System.Windows.Forms.GroupBox()
        Me.rbCP_0 = New System.Windows.Forms.RadioButton()
        Me.rbCP_1 = New System.Windows.Forms.RadioButton()
        Me.rbCP_2 = New System.Windows.Forms.RadioButton()
        Me.gbBenutzerinteraktion = New System.Windows.Forms.GroupBox()
        Me.rbUI_no = New System.Windows.Forms.RadioButton()
        Me.rbUI_yes = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbCode = New System.Windows.Forms.GroupBox()
        Me.cbCode = New System.Windows.Forms.ComboBox()
        Me.gbWalls = New System.Windows.Forms.GroupBox()
        Me.cbWGU = New System.Windows.Forms.CheckBox()
        Me.cbWGO = New System.Windows.Forms.CheckBox()
        Me.cbStdWall = New System.Windows.Forms.CheckBox()
        Me.btnWallMaterialSelect = New System.Windows.Forms.Button()
        Me.tbWallMaterialName = New System.Windows.Forms.TextBox()
        Me.nudWallThickness = New System.Windows.Forms.NumericUpDown()
        Me.lblWandMaterial = New System.Windows.Forms.Label()
        Me.lblWandThickness = New System.Windows.Forms.Label()
        Me.gbColumn = New System.Windows.Forms.GroupBox()
        Me.cbCGUz = New System.Windows.Forms.CheckBox()
        Me.cbCGOz = New System.Windows.Forms.CheckBox()
        Me.cbCGUy = New System.Windows.Forms.CheckBox()
        Me.cbCGOy = New System.Windows.Forms.CheckBox()
        Me.cbStdCol = New System.Windows.Forms.CheckBox()
        Me.btnCrossSectionLibrary = New System.Windows.Forms.Button()
        Me.tbColumnCrossSectionName = New System.Windows.Forms.TextBox()
        Me.lblColumnCrossSection = New System.Windows.Forms.Label()
        Me.btnColumnMaterialSelect = New System.Windows.Forms.Button()
        Me.tbColumnMaterialName = New System.Windows.Forms.TextBox()
        Me.lblColumnMaterial = New System.Windows.Forms.Label()
        Me.gbCheckTolerance.SuspendLayout()
        Me.gbDesignCode.SuspendLayout()
        Me.gbLastfaelle.SuspendLayout()
        Me.gbFolien.SuspendLayout()
        Me.gbBenutzer.SuspendLayout()
        Me.gbBenutzerinteraktion.SuspendLayout()
        Me.gbCode.SuspendLayout()
        Me.gbWalls.SuspendLayout()
        CType(Me.nudWallThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbColumn.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(62, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "[m]"
        '
        'gbCheckTolerance
        '
        Me.gbCheckTolerance.Controls.Add(Me.tbCT)
        Me.gbCheckTolerance.Controls.Add(Me.Label1)
        Me.gbCheckTolerance.Location = New System.Drawing.Point(282, 340)
        Me.gbCheckTolerance.Name = "gbCheckTolerance"
        Me.gbCheckTolerance.Size = New System.Drawing.Size(165, 51)
        Me.gbCheckTolerance.TabIndex = 5
        Me.gbCheckTolerance.TabStop = False
        Me.gbCheckTolerance.Text = "Kontrollintervall"
        Me.ToolTip1.SetToolTip(Me.gbCheckTolerance, "Die nach dem Import entstandenen Doppelpunkte und \Doppellinien werden laut des ei" &
        "ngestellten Kontrollintervalls \ausfiltriert")
        '
        'tbCT
        '
        Me.tbCT.Location = New System.Drawing.Point(17, 20)
        Me.tbCT.Name = "tbCT"
        Me.tbCT.Size = New System.Drawing.Size(39, 22)
        Me.tbCT.TabIndex = 0
        Me.tbCT.Text = "0.001"
        '
        'gbDesignCode
        '
        Me.gbDesignCode.Controls.Add(Me.rbIDC_no)
        Me.gbDesignCode.Controls.Add(Me.rbIDC_yes)
        Me.gbDesignCode.Location = New System.Drawing.Point(14, 13)
        Me.gbDesignCode.Name = "gbDesignCode"
        Me.gbDesignCode.Size = New System.Drawing.Size(262, 47)
        Me.gbDesignCode.TabIndex = 6
        Me.gbDesignCode.TabStop = False
        Me.gbDesignCode.Text = "Norm ignorieren"
        '
        'rbIDC_no
        '
        Me.rbIDC_no.AutoSize = True
        Me.rbIDC_no.Location = New System.Drawing.Point(79, 19)
        Me.rbIDC_no.Name = "rbIDC_no"
        Me.rbIDC_no.Size = New System.Drawing.Size(50, 18)
        Me.rbIDC_no.TabIndex = 1
        Me.rbIDC_no.Text = "Nein"
        Me.ToolTip1.SetToolTip(Me.rbIDC_no, "Modelle mit anderer Norm als die vom aktuellen \Modell werden nicht importiert ode" &
        "r eine \Meldung wird angezeigt (falls Benutzerinteraktion \eingeschaltet ist)")
        Me.rbIDC_no.UseVisualStyleBackColor = True
        '
        'rbIDC_yes
        '
        Me.rbIDC_yes.AutoSize = True
        Me.rbIDC_yes.Checked = True
        Me.rbIDC_yes.Location = New System.Drawing.Point(17, 20)
        Me.rbIDC_yes.Name = "rbIDC_yes"
        Me.rbIDC_yes.Size = New System.Drawing.Size(39, 18)
        Me.rbIDC_yes.TabIndex = 0
        Me.rbIDC_yes.TabStop = True
        Me.rbIDC_yes.Text = "Ja"
        Me.ToolTip1.SetToolTip(Me.rbIDC_yes, "Modelle mit anderer Norm als die vom aktuellen \Modell werden ohne weiteres import" &
        "iert")
        Me.rbIDC_yes.UseVisualStyleBackColor = True
        '
        'gbLastfaelle
        '
        Me.gbLastfaelle.Controls.Add(Me.rbMLC_no)
        Me.gbLastfaelle.Controls.Add(Me.rbMLC_yes)
        Me.gbLastfaelle.Location = New System.Drawing.Point(14, 65)
        Me.gbLastfaelle.Name = "gbLastfaelle"
        Me.gbLastfaelle.Size = New System.Drawing.Size(261, 47)
        Me.gbLastfaelle.TabIndex = 8
        Me.gbLastfaelle.TabStop = False
        Me.gbLastfaelle.Text = "Lastfälle zusammenfügen"
        '
        'rbMLC_no
        '
        Me.rbMLC_no.AutoSize = True
        Me.rbMLC_no.Location = New System.Drawing.Point(75, 22)
        Me.rbMLC_no.Name = "rbMLC_no"
        Me.rbMLC_no.Size = New System.Drawing.Size(50, 18)
        Me.rbMLC_no.TabIndex = 1
        Me.rbMLC_no.Text = "Nein"
        Me.rbMLC_no.UseVisualStyleBackColor = True
        '
        'rbMLC_yes
        '
        Me.rbMLC_yes.AutoSize = True
        Me.rbMLC_yes.Checked = True
        Me.rbMLC_yes.Location = New System.Drawing.Point(13, 21)
        Me.rbMLC_yes.Name = "rbMLC_yes"
        Me.rbMLC_yes.Size = New System.Drawing.Size(39, 18)
        Me.rbMLC_yes.TabIndex = 0
        Me.rbMLC_yes.TabStop = True
        Me.rbMLC_yes.Text = "Ja"
        Me.rbMLC_yes.UseVisualStyleBackColor = True
        '
        'gbFolien
        '
        Me.gbFolien.Controls.Add(Me.rbML_no)
        Me.gbFolien.Controls.Add(Me.rbML_yes)
        Me.gbFolien.Location = New System.Drawing.Point(14, 118)
        Me.gbFolien.Name = "gbFolien"
        Me.gbFolien.Size = New System.Drawing.Size(261, 56)
        Me.gbFolien.TabIndex = 9
        Me.gbFolien.TabStop = False
        Me.gbFolien.Text = "Folien zusammenfügen"
        Me.ToolTip1.SetToolTip(Me.gbFolien, "Folien mit demselben Namen werden \im 3D-Modell zusammengefügt")
        '
        'rbML_no
        '
        Me.rbML_no.AutoSize = True
        Me.rbML_no.Location = New System.Drawing.Point(79, 23)
        Me.rbML_no.Name = "rbML_no"
        Me.rbML_no.Size = New System.Drawing.Size(50, 18)
        Me.rbML_no.TabIndex = 1
        Me.rbML_no.Text = "Nein"
        Me.rbML_no.UseVisualStyleBackColor = True
        '
        'rbML_yes
        '
        Me.rbML_yes.AutoSize = True
        Me.rbML_yes.Checked = True
        Me.rbML_yes.Location = New System.Drawing.Point(17, 22)
        Me.rbML_yes.Name = "rbML_yes"
        Me.rbML_yes.Size = New System.Drawing.Size(39, 18)
        Me.rbML_yes.TabIndex = 0
        Me.rbML_yes.TabStop = True
        Me.rbML_yes.Text = "Ja"
        Me.rbML_yes.UseVisualStyleBackColor = True
        '
        'gbBenutzer
        '
        Me.gbBenutzer.Controls.Add(Me.rbCP_0)
        Me.gbBenutzer.Controls.Add(Me.rbCP_1)
        Me.gbBenutzer.Controls.Add(Me.rbCP_2)
        Me.gbBenutzer.Location = New System.Drawing.Point(282, 13)
        Me.gbBenutzer.Name = "gbBenutzer"
        Me.gbBenutzer.Size = New System.Drawing.Size(262, 99)
        Me.gbBenutzer.TabIndex = 10
        Me.gbBenutzer.TabStop = False
        Me.gbBenutzer.Text = "Benutzer-definierte Details"
        '
        'rbCP_0
        '
        Me.rbCP_0.AutoSize = True
        Me.rbCP_0.Location = New System.Drawing.Point(13, 70)
        Me.rbCP_0.Name = "rbCP_0"
        Me.rbCP_0.Size = New System.Drawing.Size(192, 18)
        Me.rbCP_0.TabIndex = 2
        Me.rbCP_0.Text = "in das aktive Detail importieren"
        Me.rbCP_0.UseVisualStyleBackColor = True
        '
        'rbCP_1
        '
        Me.rbCP_1.AutoSize = True
        Me.rbCP_1.Location = New System.Drawing.Point(13, 45)
        Me.rbCP_1.Name = "rbCP_1"
        Me.rbCP_1.Size = New System.Drawing.Size(231, 18)
        Me.rbCP_1.TabIndex = 1
        Me.rbCP_1.Text = "mit den originalen Namen importieren"
        Me.rbCP_1.UseVisualStyleBackColor = True
        '
        'rbCP_2
        '
        Me.rbCP_2.AutoSize = True
        Me.rbCP_2.Checked = True
        Me.rbCP_2.Location = New System.Drawing.Point(13, 20)
        Me.rbCP_2.Name = "rbCP_2"
        Me.rbCP_2.Size = New System.Drawing.Size(117, 18)
        Me.rbCP_2.TabIndex = 0
        Me.rbCP_2.TabStop = True
        Me.rbCP_2.Text = "nicht importieren"
        Me.rbCP_2.UseVisualStyleBackColor = True
        '
        'gbBenutzerinteraktion
        '
        Me.gbBenutzerinteraktion.Controls.Add(Me.rbUI_no)
        Me.gbBenutzerinteraktion.Controls.Add(Me.rbUI_yes)
        Me.gbBenutzerinteraktion.Location = New System.Drawing.Point(281, 118)
        Me.gbBenutzerinteraktion.Name = "gbBenutzerinteraktion"
        Me.gbBenutzerinteraktion.Size = New System.Drawing.Size(262, 56)
        Me.gbBenutzerinteraktion.TabIndex = 11
        Me.gbBenutzerinteraktion.TabStop = False
        Me.gbBenutzerinteraktion.Text = "Benutzerinteraktion bei auftretenden Problemen"
        Me.ToolTip1.SetToolTip(Me.gbBenutzerinteraktion, "Ja: Falls Probleme beim Import auftreten, wird eine Meldung erscheinen, \damit der" &
        " Benutzer entscheiden kann, wie das Programm weitermachen soll. \Nein: Das Progra" &
        "mm wird das Problem ignorieren. ")
        '
        'rbUI_no
        '
        Me.rbUI_no.AutoSize = True
        Me.rbUI_no.Location = New System.Drawing.Point(75, 34)
        Me.rbUI_no.Name = "rbUI_no"
        Me.rbUI_no.Size = New System.Drawing.Size(50, 18)
        Me.rbUI_no.TabIndex = 3
        Me.rbUI_no.Text = "Nein"
        Me.rbUI_no.UseVisualStyleBackColor = True
        '
        'rbUI_yes
        '
        Me.rbUI_yes.AutoSize = True
        Me.rbUI_yes.Checked = True
        Me.rbUI_yes.Location = New System.Drawing.Point(13, 34)
        Me.rbUI_yes.Name = "rbUI_yes"
        Me.rbUI_yes.Size = New System.Drawing.Size(39, 18)
        Me.rbUI_yes.TabIndex = 2
        Me.rbUI_yes.TabStop = True
        Me.rbUI_yes.Text = "Ja"
        Me.rbUI_yes.UseVisualStyleBackColor = True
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
        Me.btnOK.Location = New System.Drawing.Point(453, 340)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(91, 51)
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "Bestätigen"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 250
        Me.ToolTip1.OwnerDraw = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.StripAmpersands = True
        '
        'gbCode
        '
        Me.gbCode.Controls.Add(Me.cbCode)
        Me.gbCode.Location = New System.Drawing.Point(14, 335)
        Me.gbCode.Name = "gbCode"
        Me.gbCode.Size = New System.Drawing.Size(262, 56)
        Me.gbCode.TabIndex = 13
        Me.gbCode.TabStop = False
        Me.gbCode.Text = "Norm für 3D-Modell"
        '
        'cbCode
        '
        Me.cbCode.FormattingEnabled = True
        Me.cbCode.Items.AddRange(New Object() {"SIA", "Eurocode", "DIN"})
        Me.cbCode.Location = New System.Drawing.Point(13, 21)
        Me.cbCode.Name = "cbCode"
        Me.cbCode.Size = New System.Drawing.Size(243, 22)
        Me.cbCode.TabIndex = 0
        '
        'gbWalls
        '
        Me.gbWalls.Controls.Add(Me.cbWGU)
        Me.gbWalls.Controls.Add(Me.cbWGO)
        Me.gbWalls.Controls.Add(Me.cbStdWall)
        Me.gbWalls.Controls.Add(Me.btnWallMaterialSelect)
        Me.gbWalls.Controls.Add(Me.tbWallMaterialName)
        Me.gbWalls.Controls.Add(Me.nudWallThickness)
        Me.gbWalls.Controls.Add(Me.lblWandMaterial)
        Me.gbWalls.Controls.Add(Me.lblWandThickness)
        Me.gbWalls.Location = New System.Drawing.Point(14, 179)
        Me.gbWalls.Name = "gbWalls"
        Me.gbWalls.Size = New System.Drawing.Size(262, 155)
        Me.gbWalls.TabIndex = 14
        Me.gbWalls.TabStop = False
        Me.gbWalls.Text = "Linienauflager ohne Wandeigenschaften"
        '
        'cbWGU
        '
        Me.cbWGU.Enabled = False
        Me.cbWGU.Location = New System.Drawing.Point(6, 71)
        Me.cbWGU.Name = "cbWGU"
        Me.cbWGU.Size = New System.Drawing.Size(203, 21)
        Me.cbWGU.TabIndex = 20
        Me.cbWGU.Text = "Gelenk unten"
        Me.cbWGU.UseVisualStyleBackColor = True
        '
        'cbWGO
        '
        Me.cbWGO.Enabled = False
        Me.cbWGO.Location = New System.Drawing.Point(6, 47)
        Me.cbWGO.Name = "cbWGO"
        Me.cbWGO.Size = New System.Drawing.Size(203, 21)
        Me.cbWGO.TabIndex = 19
        Me.cbWGO.Text = "Gelenk oben"
        Me.cbWGO.UseVisualStyleBackColor = True
        '
        'cbStdWall
        '
        Me.cbStdWall.Location = New System.Drawing.Point(6, 21)
        Me.cbStdWall.Name = "cbStdWall"
        Me.cbStdWall.Size = New System.Drawing.Size(203, 21)
        Me.cbStdWall.TabIndex = 18
        Me.cbStdWall.Text = "Standardparameter verwenden"
        Me.cbStdWall.UseVisualStyleBackColor = True
        '
        'btnWallMaterialSelect
        '
        Me.btnWallMaterialSelect.BackColor = System.Drawing.Color.Red
        Me.btnWallMaterialSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnWallMaterialSelect.FlatAppearance.BorderSize = 0
        Me.btnWallMaterialSelect.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnWallMaterialSelect.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnWallMaterialSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWallMaterialSelect.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnWallMaterialSelect.ForeColor = System.Drawing.Color.White
        Me.btnWallMaterialSelect.Image = My.Resources.IconMaterial1
        Me.btnWallMaterialSelect.Location = New System.Drawing.Point(214, 119)
        Me.btnWallMaterialSelect.Name = "btnWallMaterialSelect"
        Me.btnWallMaterialSelect.Size = New System.Drawing.Size(28, 26)
        Me.btnWallMaterialSelect.TabIndex = 16
        Me.btnWallMaterialSelect.UseVisualStyleBackColor = False
        '
        'tbWallMaterialName
        '
        Me.tbWallMaterialName.Enabled = False
        Me.tbWallMaterialName.Location = New System.Drawing.Point(81, 122)
        Me.tbWallMaterialName.Name = "tbWallMaterialName"
        Me.tbWallMaterialName.ReadOnly = True
        Me.tbWallMaterialName.Size = New System.Drawing.Size(127, 22)
        Me.tbWallMaterialName.TabIndex = 3
        '
        'nudWallThickness
        '
        Me.nudWallThickness.Enabled = False
        Me.nudWallThickness.Location = New System.Drawing.Point(81, 96)
        Me.nudWallThickness.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudWallThickness.Name = "nudWallThickness"
        Me.nudWallThickness.Size = New System.Drawing.Size(56, 22)
        Me.nudWallThickness.TabIndex = 2
        '
        'lblWandMaterial
        '
        Me.lblWandMaterial.AutoSize = True
        Me.lblWandMaterial.Enabled = False
        Me.lblWandMaterial.Location = New System.Drawing.Point(6, 126)
        Me.lblWandMaterial.Name = "lblWandMaterial"
        Me.lblWandMaterial.Size = New System.Drawing.Size(51, 14)
        Me.lblWandMaterial.TabIndex = 1
        Me.lblWandMaterial.Text = "Material"
        '
        'lblWandThickness
        '
        Me.lblWandThickness.AutoSize = True
        Me.lblWandThickness.Enabled = False
        Me.lblWandThickness.Location = New System.Drawing.Point(6, 98)
        Me.lblWandThickness.Name = "lblWandThickness"
        Me.lblWandThickness.Size = New System.Drawing.Size(67, 14)
        Me.lblWandThickness.TabIndex = 0
        Me.lblWandThickness.Text = "Dicke [mm]"
        '
        'gbColumn
        '
        Me.gbColumn.Controls.Add(Me.cbCGUz)
        Me.gbColumn.Controls.Add(Me.cbCGOz)
        Me.gbColumn.Controls.Add(Me.cbCGUy)
        Me.gbColumn.Controls.Add(Me.cbCGOy)
        Me.gbColumn.Controls.Add(Me.cbStdCol)
        Me.gbColumn.Controls.Add(Me.btnCrossSectionLibrary)
        Me.gbColumn.Controls.Add(Me.tbColumnCrossSectionName)
        Me.gbColumn.Controls.Add(Me.lblColumnCrossSection)
        Me.gbColumn.Controls.Add(Me.btnColumnMaterialSelect)
        Me.gbColumn.Controls.Add(Me.tbColumnMaterialName)
        Me.gbColumn.Controls.Add(Me.lblColumnMaterial)
        Me.gbColumn.Location = New System.Drawing.Point(282, 179)
        Me.gbColumn.Name = "gbColumn"
        Me.gbColumn.Size = New System.Drawing.Size(262, 155)
        Me.gbColumn.TabIndex = 15
        Me.gbColumn.TabStop = False
        Me.gbColumn.Text = "Punktauflager ohne Stützeneigenschaften"
        '
        'cbCGUz
        '
        Me.cbCGUz.Enabled = False
        Me.cbCGUz.Location = New System.Drawing.Point(139, 72)
        Me.cbCGUz.Name = "cbCGUz"
        Me.cbCGUz.Size = New System.Drawing.Size(117, 21)
        Me.cbCGUz.TabIndex = 27
        Me.cbCGUz.Text = "Gelenk unten (z)"
        Me.cbCGUz.UseVisualStyleBackColor = True
        '
        'cbCGOz
        '
        Me.cbCGOz.Enabled = False
        Me.cbCGOz.Location = New System.Drawing.Point(139, 47)
        Me.cbCGOz.Name = "cbCGOz"
        Me.cbCGOz.Size = New System.Drawing.Size(117, 21)
        Me.cbCGOz.TabIndex = 26
        Me.cbCGOz.Text = "Gelenk oben (z)"
        Me.cbCGOz.UseVisualStyleBackColor = True
        '
        'cbCGUy
        '
        Me.cbCGUy.Enabled = False
        Me.cbCGUy.Location = New System.Drawing.Point(6, 72)
        Me.cbCGUy.Name = "cbCGUy"
        Me.cbCGUy.Size = New System.Drawing.Size(123, 21)
        Me.cbCGUy.TabIndex = 25
        Me.cbCGUy.Text = "Gelenk unten (y)"
        Me.cbCGUy.UseVisualStyleBackColor = True
        '
        'cbCGOy
        '
        Me.cbCGOy.Enabled = False
        Me.cbCGOy.Location = New System.Drawing.Point(6, 47)
        Me.cbCGOy.Name = "cbCGOy"
        Me.cbCGOy.Size = New System.Drawing.Size(123, 21)
        Me.cbCGOy.TabIndex = 24
        Me.cbCGOy.Text = "Gelenk oben (y)"
        Me.cbCGOy.UseVisualStyleBackColor = True
        '
        'cbStdCol
        '
        Me.cbStdCol.Location = New System.Drawing.Point(6, 21)
        Me.cbStdCol.Name = "cbStdCol"
        Me.cbStdCol.Size = New System.Drawing.Size(212, 21)
        Me.cbStdCol.TabIndex = 23
        Me.cbStdCol.Text = "Standardparameter verwenden"
        Me.cbStdCol.UseVisualStyleBackColor = True
        '
        'btnCrossSectionLibrary
        '
        Me.btnCrossSectionLibrary.BackColor = System.Drawing.Color.Red
        Me.btnCrossSectionLibrary.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCrossSectionLibrary.Enabled = False
        Me.btnCrossSectionLibrary.FlatAppearance.BorderSize = 0
        Me.btnCrossSectionLibrary.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnCrossSectionLibrary.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnCrossSectionLibrary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCrossSectionLibrary.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnCrossSectionLibrary.ForeColor = System.Drawing.Color.White
        Me.btnCrossSectionLibrary.Image = My.Resources.IconCrossSection1
        Me.btnCrossSectionLibrary.Location = New System.Drawing.Point(214, 98)
        Me.btnCrossSectionLibrary.Name = "btnCrossSectionLibrary"
        Me.btnCrossSectionLibrary.Size = New System.Drawing.Size(28, 26)
        Me.btnCrossSectionLibrary.TabIndex = 22
        Me.btnCrossSectionLibrary.UseVisualStyleBackColor = False
        '
        'tbColumnCrossSectionName
        '
        Me.tbColumnCrossSectionName.Enabled = False
        Me.tbColumnCrossSectionName.Location = New System.Drawing.Point(81, 101)
        Me.tbColumnCrossSectionName.Name = "tbColumnCrossSectionName"
        Me.tbColumnCrossSectionName.ReadOnly = True
        Me.tbColumnCrossSectionName.Size = New System.Drawing.Size(127, 22)
        Me.tbColumnCrossSectionName.TabIndex = 21
        '
        'lblColumnCrossSection
        '
        Me.lblColumnCrossSection.AutoSize = True
        Me.lblColumnCrossSection.Enabled = False
        Me.lblColumnCrossSection.Location = New System.Drawing.Point(6, 105)
        Me.lblColumnCrossSection.Name = "lblColumnCrossSection"
        Me.lblColumnCrossSection.Size = New System.Drawing.Size(69, 14)
        Me.lblColumnCrossSection.TabIndex = 20
        Me.lblColumnCrossSection.Text = "Querschnitt"
        '
        'btnColumnMaterialSelect
        '
        Me.btnColumnMaterialSelect.BackColor = System.Drawing.Color.Red
        Me.btnColumnMaterialSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnColumnMaterialSelect.Enabled = False
        Me.btnColumnMaterialSelect.FlatAppearance.BorderSize = 0
        Me.btnColumnMaterialSelect.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnColumnMaterialSelect.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnColumnMaterialSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnColumnMaterialSelect.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnColumnMaterialSelect.ForeColor = System.Drawing.Color.White
        Me.btnColumnMaterialSelect.Image = My.Resources.IconMaterial1
        Me.btnColumnMaterialSelect.Location = New System.Drawing.Point(214, 126)
        Me.btnColumnMaterialSelect.Name = "btnColumnMaterialSelect"
        Me.btnColumnMaterialSelect.Size = New System.Drawing.Size(28, 26)
        Me.btnColumnMaterialSelect.TabIndex = 19
        Me.btnColumnMaterialSelect.UseVisualStyleBackColor = False
        '
        'tbColumnMaterialName
        '
        Me.tbColumnMaterialName.Enabled = False
        Me.tbColumnMaterialName.Location = New System.Drawing.Point(81, 129)
        Me.tbColumnMaterialName.Name = "tbColumnMaterialName"
        Me.tbColumnMaterialName.ReadOnly = True
        Me.tbColumnMaterialName.Size = New System.Drawing.Size(127, 22)
        Me.tbColumnMaterialName.TabIndex = 18
        '
        'lblColumnMaterial
        '
        Me.lblColumnMaterial.AutoSize = True
        Me.lblColumnMaterial.Enabled = False
        Me.lblColumnMaterial.Location = New System.Drawing.Point(6, 133)
        Me.lblColumnMaterial.Name = "lblColumnMaterial"
        Me.lblColumnMaterial.Size = New System.Drawing.Size(51, 14)
        Me.lblColumnMaterial.TabIndex = 17
        Me.lblColumnMaterial.Text = "Material"
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(555, 399)
        Me.Controls.Add(Me.gbColumn)
        Me.Controls.Add(Me.gbWalls)
        Me.Controls.Add(Me.gbCode)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gbBenutzerinteraktion)
        Me.Controls.Add(Me.gbBenutzer)
        Me.Controls.Add(Me.gbFolien)
        Me.Controls.Add(Me.gbLastfaelle)
        Me.Controls.Add(Me.gbDesignCode)
        Me.Controls.Add(Me.gbCheckTolerance)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Einstellungen"
        Me.gbCheckTolerance.ResumeLayout(False)
        Me.gbCheckTolerance.PerformLayout()
        Me.gbDesignCode.ResumeLayout(False)
        Me.gbDesignCode.PerformLayout()
        Me.gbLastfaelle.ResumeLayout(False)
        Me.gbLastfaelle.PerformLayout()
        Me.gbFolien.ResumeLayout(False)
        Me.gbFolien.PerformLayout()
        Me.gbBenutzer.ResumeLayout(False)
        Me.gbBenutzer.PerformLayout()
        Me.gbBenutzerinteraktion.ResumeLayout(False)
        Me.gbBenutzerinteraktion.PerformLayout()
        Me.gbCode.ResumeLayout(False)
        Me.gbWalls.ResumeLayout(False)
        Me.gbWalls.PerformLayout()
        CType(Me.nudWallThickness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbColumn.ResumeLayout(False)
        Me.gbColumn.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents gbCheckTolerance As GroupBox
    Friend WithEvents tbCT As TextBox
    Friend WithEvents gbDesignCode As GroupBox
    Friend WithEvents rbIDC_no As RadioButton
    Friend WithEvents rbIDC_yes As RadioButton
    Friend WithEvents gbLastfaelle As GroupBox
    Friend WithEvents rbMLC_no As RadioButton
    Friend WithEvents rbMLC_yes As RadioButton
    Friend WithEvents gbFolien As GroupBox
    Friend WithEvents rbML_no As RadioButton
    Friend WithEvents rbML_yes As RadioButton
    Friend WithEvents gbBenutzer As GroupBox
    Friend WithEvents rbCP_0 As RadioButton
    Friend WithEvents rbCP_1 As RadioButton
    Friend WithEvents rbCP_2 As RadioButton
    Friend WithEvents gbBenutzerinteraktion As GroupBox
    Friend WithEvents rbUI_no As RadioButton
    Friend WithEvents rbUI_yes As RadioButton
    Friend WithEvents btnOK As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents gbCode As GroupBox
    Friend WithEvents cbCode As ComboBox
    Friend WithEvents gbWalls As GroupBox
    Friend WithEvents btnWallMaterialSelect As Button
    Friend WithEvents tbWallMaterialName As TextBox
    Friend WithEvents nudWallThickness As NumericUpDown
    Friend WithEvents lblWandMaterial As Label
    Friend WithEvents lblWandThickness As Label
    Friend WithEvents gbColumn As GroupBox
    Friend WithEvents btnCrossSectionLibrary As Button
    Friend WithEvents tbColumnCrossSectionName As TextBox
    Friend WithEvents lblColumnCrossSection As Label
    Friend WithEvents btnColumnMaterialSelect As Button
    Friend WithEvents tbColumnMaterialName As TextBox
    Friend WithEvents lblColumnMaterial As Label
    Friend WithEvents cbStdWall As CheckBox
    Friend WithEvents cbStdCol As CheckBox
    Friend WithEvents cbWGU As CheckBox
    Friend WithEvents cbWGO As CheckBox
    Friend WithEvents cbCGUz As CheckBox
    Friend WithEvents cbCGOz As CheckBox
    Friend WithEvents cbCGUy As CheckBox
    Friend WithEvents cbCGOy As CheckBox
End Class
