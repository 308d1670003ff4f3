<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VibrationAnalysisForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VibrationAnalysisForm))
        Me.twLoad = New TreeView()
        Me.lblAnzahlSchwin = New Label()
        Me.boxSchwin = New NumericUpDown()
        Me.btnAbbrechen = New Button()
        Me.btnOK = New Button()
        Me.lblBM = New Label()
        Me.lblMM = New Label()
        Me.cbmx = New CheckBox()
        Me.cbmy = New CheckBox()
        Me.cbmz = New CheckBox()
        Me.rbDiag = New RadioButton()
        Me.rbKons = New RadioButton()
        Me.tbEVK = New TextBox()
        Me.tbEWK = New TextBox()
        Me.tbMAI = New TextBox()
        Me.rbLM = New RadioButton()
        Me.rbM = New RadioButton()
        Me.cbKM = New CheckBox()
        Me.cbEM = New CheckBox()
        Me.lblBGKlasse = New GroupBox()
        Me.cbKML = New CheckBox()
        Me.cbKKML = New CheckBox()
        Me.gbKonvB = New GroupBox()
        Me.lblEVK = New Label()
        Me.lblEWK = New Label()
        Me.lblMAI = New Label()
        Me.gbM = New GroupBox()
        Me.Panel1 = New Panel()
        Me.cbGeschoss = New ComboBox()
        Me.tbZ = New TextBox()
        Me.rbUberGeschoss = New RadioButton()
        Me.rbUberZ = New RadioButton()
        Me.rbAlleMassen = New RadioButton()
        Me.lblBMassen = New Label()
        Me.gbSteif = New GroupBox()
        Me.rbRedS = New RadioButton()
        Me.rbUrsS = New RadioButton()
        Me.gbDiaph = New GroupBox()
        Me.cbDeckDia = New CheckBox()
        Me.cb1Ord = New CheckBox()
        Me.cb2Ord = New CheckBox()
        CType(Me.boxSchwin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lblBGKlasse.SuspendLayout()
        Me.gbKonvB.SuspendLayout()
        Me.gbM.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbSteif.SuspendLayout()
        Me.gbDiaph.SuspendLayout()
        Me.SuspendLayout()
        '
        'twLoad
        '
        Me.twLoad.CheckBoxes = True
        Me.twLoad.Font = New Font("Roboto", 9.0!)
        Me.twLoad.Location = New Point(7, 96)
        Me.twLoad.Margin = New Padding(4, 3, 4, 3)
        Me.twLoad.Name = "twLoad"
        Me.twLoad.Size = New Size(368, 117)
        Me.twLoad.TabIndex = 0
        '
        'lblAnzahlSchwin
        '
        Me.lblAnzahlSchwin.Font = New Font("Roboto", 9.0!)
        Me.lblAnzahlSchwin.Location = New Point(4, 59)
        Me.lblAnzahlSchwin.Margin = New Padding(4, 0, 4, 0)
        Me.lblAnzahlSchwin.Name = "lblAnzahlSchwin"
        Me.lblAnzahlSchwin.Size = New Size(255, 33)
        Me.lblAnzahlSchwin.TabIndex = 1
        Me.lblAnzahlSchwin.Text = "Anzahl der berechneten Schwingunsformen"
        Me.lblAnzahlSchwin.TextAlign = ContentAlignment.MiddleLeft
        '
        'boxSchwin
        '
        Me.boxSchwin.Font = New Font("Roboto", 9.0!)
        Me.boxSchwin.Location = New Point(267, 66)
        Me.boxSchwin.Margin = New Padding(4, 3, 4, 3)
        Me.boxSchwin.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.boxSchwin.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.boxSchwin.Name = "boxSchwin"
        Me.boxSchwin.Size = New Size(53, 22)
        Me.boxSchwin.TabIndex = 3
        Me.boxSchwin.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.BackColor = Color.Red
        Me.btnAbbrechen.BackgroundImageLayout = ImageLayout.Stretch
        Me.btnAbbrechen.FlatAppearance.BorderSize = 0
        Me.btnAbbrechen.FlatAppearance.MouseDownBackColor = Color.Firebrick
        Me.btnAbbrechen.FlatAppearance.MouseOverBackColor = Color.Firebrick
        Me.btnAbbrechen.FlatStyle = FlatStyle.Flat
        Me.btnAbbrechen.Font = New Font("Roboto", 11.0!, FontStyle.Bold)
        Me.btnAbbrechen.ForeColor = Color.White
        Me.btnAbbrechen.Location = New Point(383, 478)
        Me.btnAbbrechen.Margin = New Padding(4, 3, 4, 3)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New Size(144, 29)
        Me.btnAbbrechen.TabIndex = 12
        Me.btnAbbrechen.Text = "Abbrechen"
        Me.btnAbbrechen.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = Color.Red
        Me.btnOK.BackgroundImageLayout = ImageLayout.Stretch
        Me.btnOK.FlatAppearance.BorderSize = 0
        Me.btnOK.FlatAppearance.MouseDownBackColor = Color.Firebrick
        Me.btnOK.FlatAppearance.MouseOverBackColor = Color.Firebrick
        Me.btnOK.FlatStyle = FlatStyle.Flat
        Me.btnOK.Font = New Font("Roboto", 11.0!, FontStyle.Bold)
        Me.btnOK.ForeColor = Color.White
        Me.btnOK.Location = New Point(534, 478)
        Me.btnOK.Margin = New Padding(4, 3, 4, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New Size(119, 29)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'lblBM
        '
        Me.lblBM.AutoSize = True
        Me.lblBM.Font = New Font("Roboto", 9.0!)
        Me.lblBM.Location = New Point(8, 24)
        Me.lblBM.Margin = New Padding(4, 0, 4, 0)
        Me.lblBM.Name = "lblBM"
        Me.lblBM.Size = New Size(212, 14)
        Me.lblBM.TabIndex = 4
        Me.lblBM.Text = "Berücksichtigende Masskomponenten"
        '
        'lblMM
        '
        Me.lblMM.AutoSize = True
        Me.lblMM.Font = New Font("Roboto", 9.0!)
        Me.lblMM.Location = New Point(8, 81)
        Me.lblMM.Margin = New Padding(4, 0, 4, 0)
        Me.lblMM.Name = "lblMM"
        Me.lblMM.Size = New Size(107, 14)
        Me.lblMM.TabIndex = 5
        Me.lblMM.Text = "Massenmatrix-Typ"
        '
        'cbmx
        '
        Me.cbmx.AutoSize = True
        Me.cbmx.Checked = True
        Me.cbmx.CheckState = CheckState.Checked
        Me.cbmx.FlatAppearance.MouseDownBackColor = Color.Red
        Me.cbmx.FlatAppearance.MouseOverBackColor = Color.Red
        Me.cbmx.FlatStyle = FlatStyle.Flat
        Me.cbmx.Font = New Font("Roboto", 9.0!)
        Me.cbmx.Location = New Point(13, 47)
        Me.cbmx.Margin = New Padding(4, 3, 4, 3)
        Me.cbmx.Name = "cbmx"
        Me.cbmx.Size = New Size(40, 18)
        Me.cbmx.TabIndex = 6
        Me.cbmx.Text = "mx"
        Me.cbmx.UseVisualStyleBackColor = True
        '
        'cbmy
        '
        Me.cbmy.AutoSize = True
        Me.cbmy.Checked = True
        Me.cbmy.CheckState = CheckState.Checked
        Me.cbmy.FlatAppearance.MouseDownBackColor = Color.Red
        Me.cbmy.FlatAppearance.MouseOverBackColor = Color.Red
        Me.cbmy.FlatStyle = FlatStyle.Flat
        Me.cbmy.Font = New Font("Roboto", 9.0!)
        Me.cbmy.Location = New Point(69, 47)
        Me.cbmy.Margin = New Padding(4, 3, 4, 3)
        Me.cbmy.Name = "cbmy"
        Me.cbmy.Size = New Size(40, 18)
        Me.cbmy.TabIndex = 7
        Me.cbmy.Text = "my"
        Me.cbmy.UseVisualStyleBackColor = True
        '
        'cbmz
        '
        Me.cbmz.AutoSize = True
        Me.cbmz.FlatAppearance.MouseDownBackColor = Color.Red
        Me.cbmz.FlatAppearance.MouseOverBackColor = Color.Red
        Me.cbmz.FlatStyle = FlatStyle.Flat
        Me.cbmz.Font = New Font("Roboto", 9.0!)
        Me.cbmz.Location = New Point(125, 47)
        Me.cbmz.Margin = New Padding(4, 3, 4, 3)
        Me.cbmz.Name = "cbmz"
        Me.cbmz.Size = New Size(40, 18)
        Me.cbmz.TabIndex = 8
        Me.cbmz.Text = "mz"
        Me.cbmz.UseVisualStyleBackColor = True
        '
        'rbDiag
        '
        Me.rbDiag.AutoSize = True
        Me.rbDiag.Checked = True
        Me.rbDiag.FlatStyle = FlatStyle.Popup
        Me.rbDiag.Font = New Font("Roboto", 9.0!)
        Me.rbDiag.Location = New Point(12, 100)
        Me.rbDiag.Margin = New Padding(4, 3, 4, 3)
        Me.rbDiag.Name = "rbDiag"
        Me.rbDiag.Size = New Size(73, 18)
        Me.rbDiag.TabIndex = 9
        Me.rbDiag.TabStop = True
        Me.rbDiag.Text = "Diagonal"
        Me.rbDiag.UseVisualStyleBackColor = True
        '
        'rbKons
        '
        Me.rbKons.CheckAlign = ContentAlignment.TopLeft
        Me.rbKons.FlatStyle = FlatStyle.Flat
        Me.rbKons.Font = New Font("Roboto", 9.0!)
        Me.rbKons.Location = New Point(125, 100)
        Me.rbKons.Margin = New Padding(4, 3, 4, 3)
        Me.rbKons.Name = "rbKons"
        Me.rbKons.Size = New Size(142, 33)
        Me.rbKons.TabIndex = 10
        Me.rbKons.Text = "Konsistent (nür wenn begründet)"
        Me.rbKons.TextAlign = ContentAlignment.TopLeft
        Me.rbKons.UseVisualStyleBackColor = True
        '
        'tbEVK
        '
        Me.tbEVK.Font = New Font("Roboto", 9.0!)
        Me.tbEVK.Location = New Point(189, 80)
        Me.tbEVK.Margin = New Padding(4, 3, 4, 3)
        Me.tbEVK.Name = "tbEVK"
        Me.tbEVK.Size = New Size(70, 22)
        Me.tbEVK.TabIndex = 1
        Me.tbEVK.Text = "1E-5"
        '
        'tbEWK
        '
        Me.tbEWK.Font = New Font("Roboto", 9.0!)
        Me.tbEWK.Location = New Point(189, 51)
        Me.tbEWK.Margin = New Padding(4, 3, 4, 3)
        Me.tbEWK.Name = "tbEWK"
        Me.tbEWK.Size = New Size(70, 22)
        Me.tbEWK.TabIndex = 2
        Me.tbEWK.Text = "1E-10"
        '
        'tbMAI
        '
        Me.tbMAI.Font = New Font("Roboto", 9.0!)
        Me.tbMAI.Location = New Point(189, 22)
        Me.tbMAI.Margin = New Padding(4, 3, 4, 3)
        Me.tbMAI.Name = "tbMAI"
        Me.tbMAI.Size = New Size(70, 22)
        Me.tbMAI.TabIndex = 3
        Me.tbMAI.Text = "20"
        '
        'rbLM
        '
        Me.rbLM.AutoSize = True
        Me.rbLM.Checked = True
        Me.rbLM.FlatStyle = FlatStyle.Flat
        Me.rbLM.Font = New Font("Roboto", 9.0!)
        Me.rbLM.Location = New Point(7, 16)
        Me.rbLM.Margin = New Padding(4, 3, 4, 3)
        Me.rbLM.Name = "rbLM"
        Me.rbLM.Size = New Size(182, 18)
        Me.rbLM.TabIndex = 0
        Me.rbLM.TabStop = True
        Me.rbLM.Text = "Konvertiere Lasten in Massen"
        Me.rbLM.UseVisualStyleBackColor = True
        '
        'rbM
        '
        Me.rbM.AutoSize = True
        Me.rbM.FlatStyle = FlatStyle.Flat
        Me.rbM.Font = New Font("Roboto", 9.0!)
        Me.rbM.Location = New Point(7, 110)
        Me.rbM.Margin = New Padding(4, 3, 4, 3)
        Me.rbM.Name = "rbM"
        Me.rbM.Size = New Size(89, 18)
        Me.rbM.TabIndex = 1
        Me.rbM.Text = "Nur Massen"
        Me.rbM.UseVisualStyleBackColor = True
        '
        'cbKM
        '
        Me.cbKM.AutoSize = True
        Me.cbKM.FlatStyle = FlatStyle.Flat
        Me.cbKM.Font = New Font("Roboto", 9.0!)
        Me.cbKM.Location = New Point(30, 39)
        Me.cbKM.Margin = New Padding(4, 3, 4, 3)
        Me.cbKM.Name = "cbKM"
        Me.cbKM.Size = New Size(140, 18)
        Me.cbKM.TabIndex = 2
        Me.cbKM.Text = "Konzentrierte Massen"
        Me.cbKM.UseVisualStyleBackColor = True
        '
        'cbEM
        '
        Me.cbEM.AutoSize = True
        Me.cbEM.Enabled = False
        Me.cbEM.FlatStyle = FlatStyle.Flat
        Me.cbEM.Font = New Font("Roboto", 9.0!)
        Me.cbEM.Location = New Point(30, 135)
        Me.cbEM.Margin = New Padding(4, 3, 4, 3)
        Me.cbEM.Name = "cbEM"
        Me.cbEM.Size = New Size(110, 18)
        Me.cbEM.TabIndex = 4
        Me.cbEM.Text = "Elementmassen"
        Me.cbEM.UseVisualStyleBackColor = True
        '
        'lblBGKlasse
        '
        Me.lblBGKlasse.Controls.Add(Me.cbKML)
        Me.lblBGKlasse.Controls.Add(Me.cbKKML)
        Me.lblBGKlasse.Controls.Add(Me.rbLM)
        Me.lblBGKlasse.Controls.Add(Me.cbEM)
        Me.lblBGKlasse.Controls.Add(Me.rbM)
        Me.lblBGKlasse.Controls.Add(Me.cbKM)
        Me.lblBGKlasse.Font = New Font("Roboto", 9.0!)
        Me.lblBGKlasse.Location = New Point(7, 220)
        Me.lblBGKlasse.Margin = New Padding(4, 3, 4, 3)
        Me.lblBGKlasse.Name = "lblBGKlasse"
        Me.lblBGKlasse.Padding = New Padding(4, 3, 4, 3)
        Me.lblBGKlasse.Size = New Size(369, 188)
        Me.lblBGKlasse.TabIndex = 49
        Me.lblBGKlasse.TabStop = False
        '
        'cbKML
        '
        Me.cbKML.AutoSize = True
        Me.cbKML.Enabled = False
        Me.cbKML.FlatStyle = FlatStyle.Flat
        Me.cbKML.Font = New Font("Roboto", 9.0!)
        Me.cbKML.Location = New Point(30, 160)
        Me.cbKML.Margin = New Padding(4, 3, 4, 3)
        Me.cbKML.Name = "cbKML"
        Me.cbKML.Size = New Size(181, 18)
        Me.cbKML.TabIndex = 6
        Me.cbKML.Text = "Konvertiere Massen in Lasten"
        Me.cbKML.UseVisualStyleBackColor = True
        '
        'cbKKML
        '
        Me.cbKKML.FlatStyle = FlatStyle.Flat
        Me.cbKKML.Font = New Font("Roboto", 9.0!)
        Me.cbKKML.Location = New Point(30, 63)
        Me.cbKKML.Margin = New Padding(4, 3, 4, 3)
        Me.cbKKML.Name = "cbKKML"
        Me.cbKKML.Size = New Size(262, 41)
        Me.cbKKML.TabIndex = 5
        Me.cbKKML.Text = "Konvertiere konzentrierte Massen in Lasten"
        Me.cbKKML.UseVisualStyleBackColor = True
        '
        'gbKonvB
        '
        Me.gbKonvB.Controls.Add(Me.lblEVK)
        Me.gbKonvB.Controls.Add(Me.lblEWK)
        Me.gbKonvB.Controls.Add(Me.lblMAI)
        Me.gbKonvB.Controls.Add(Me.tbEVK)
        Me.gbKonvB.Controls.Add(Me.tbEWK)
        Me.gbKonvB.Controls.Add(Me.tbMAI)
        Me.gbKonvB.Font = New Font("Roboto", 9.0!)
        Me.gbKonvB.Location = New Point(383, 12)
        Me.gbKonvB.Margin = New Padding(4, 3, 4, 3)
        Me.gbKonvB.Name = "gbKonvB"
        Me.gbKonvB.Padding = New Padding(4, 3, 4, 3)
        Me.gbKonvB.Size = New Size(271, 114)
        Me.gbKonvB.TabIndex = 50
        Me.gbKonvB.TabStop = False
        Me.gbKonvB.Text = "Konvergenzbedingungen"
        '
        'lblEVK
        '
        Me.lblEVK.AutoSize = True
        Me.lblEVK.Font = New Font("Roboto", 9.0!)
        Me.lblEVK.Location = New Point(9, 83)
        Me.lblEVK.Margin = New Padding(4, 0, 4, 0)
        Me.lblEVK.Name = "lblEVK"
        Me.lblEVK.Size = New Size(132, 14)
        Me.lblEVK.TabIndex = 6
        Me.lblEVK.Text = "Eigenvektorkonvergenz"
        '
        'lblEWK
        '
        Me.lblEWK.AutoSize = True
        Me.lblEWK.Font = New Font("Roboto", 9.0!)
        Me.lblEWK.Location = New Point(8, 54)
        Me.lblEWK.Margin = New Padding(4, 0, 4, 0)
        Me.lblEWK.Name = "lblEWK"
        Me.lblEWK.Size = New Size(122, 14)
        Me.lblEWK.TabIndex = 5
        Me.lblEWK.Text = "Eigenwertkonvergenz"
        '
        'lblMAI
        '
        Me.lblMAI.Font = New Font("Roboto", 9.0!)
        Me.lblMAI.Location = New Point(8, 25)
        Me.lblMAI.Margin = New Padding(4, 0, 4, 0)
        Me.lblMAI.Name = "lblMAI"
        Me.lblMAI.Size = New Size(174, 29)
        Me.lblMAI.TabIndex = 4
        Me.lblMAI.Text = "Max. Anzahl der Iterationen"
        '
        'gbM
        '
        Me.gbM.Controls.Add(Me.Panel1)
        Me.gbM.Controls.Add(Me.lblBMassen)
        Me.gbM.Controls.Add(Me.rbKons)
        Me.gbM.Controls.Add(Me.lblBM)
        Me.gbM.Controls.Add(Me.rbDiag)
        Me.gbM.Controls.Add(Me.lblMM)
        Me.gbM.Controls.Add(Me.cbmz)
        Me.gbM.Controls.Add(Me.cbmx)
        Me.gbM.Controls.Add(Me.cbmy)
        Me.gbM.Font = New Font("Roboto", 9.0!)
        Me.gbM.Location = New Point(383, 210)
        Me.gbM.Margin = New Padding(4, 3, 4, 3)
        Me.gbM.Name = "gbM"
        Me.gbM.Padding = New Padding(4, 3, 4, 3)
        Me.gbM.Size = New Size(271, 262)
        Me.gbM.TabIndex = 53
        Me.gbM.TabStop = False
        Me.gbM.Text = "Massen"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cbGeschoss)
        Me.Panel1.Controls.Add(Me.tbZ)
        Me.Panel1.Controls.Add(Me.rbUberGeschoss)
        Me.Panel1.Controls.Add(Me.rbUberZ)
        Me.Panel1.Controls.Add(Me.rbAlleMassen)
        Me.Panel1.Font = New Font("Roboto", 9.0!)
        Me.Panel1.Location = New Point(7, 154)
        Me.Panel1.Margin = New Padding(4, 3, 4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New Size(260, 107)
        Me.Panel1.TabIndex = 12
        '
        'cbGeschoss
        '
        Me.cbGeschoss.Font = New Font("Roboto", 9.0!)
        Me.cbGeschoss.FormattingEnabled = True
        Me.cbGeschoss.Location = New Point(23, 79)
        Me.cbGeschoss.Margin = New Padding(4, 3, 4, 3)
        Me.cbGeschoss.Name = "cbGeschoss"
        Me.cbGeschoss.Size = New Size(191, 22)
        Me.cbGeschoss.TabIndex = 14
        '
        'tbZ
        '
        Me.tbZ.Font = New Font("Roboto", 9.0!)
        Me.tbZ.Location = New Point(158, 29)
        Me.tbZ.Margin = New Padding(4, 3, 4, 3)
        Me.tbZ.Name = "tbZ"
        Me.tbZ.Size = New Size(56, 22)
        Me.tbZ.TabIndex = 13
        Me.tbZ.Text = "0"
        Me.tbZ.Visible = False
        '
        'rbUberGeschoss
        '
        Me.rbUberGeschoss.AutoSize = True
        Me.rbUberGeschoss.FlatStyle = FlatStyle.Flat
        Me.rbUberGeschoss.Font = New Font("Roboto", 9.0!)
        Me.rbUberGeschoss.Location = New Point(6, 55)
        Me.rbUberGeschoss.Margin = New Padding(4, 3, 4, 3)
        Me.rbUberGeschoss.Name = "rbUberGeschoss"
        Me.rbUberGeschoss.Size = New Size(187, 18)
        Me.rbUberGeschoss.TabIndex = 12
        Me.rbUberGeschoss.Text = "Über ausgewähltem Geschoss"
        Me.rbUberGeschoss.UseVisualStyleBackColor = True
        '
        'rbUberZ
        '
        Me.rbUberZ.AutoSize = True
        Me.rbUberZ.FlatStyle = FlatStyle.Flat
        Me.rbUberZ.Font = New Font("Roboto", 9.0!)
        Me.rbUberZ.Location = New Point(6, 30)
        Me.rbUberZ.Margin = New Padding(4, 3, 4, 3)
        Me.rbUberZ.Name = "rbUberZ"
        Me.rbUberZ.Size = New Size(111, 18)
        Me.rbUberZ.TabIndex = 11
        Me.rbUberZ.Text = "Über Höhe Z [m]"
        Me.rbUberZ.UseVisualStyleBackColor = True
        '
        'rbAlleMassen
        '
        Me.rbAlleMassen.AutoSize = True
        Me.rbAlleMassen.Checked = True
        Me.rbAlleMassen.FlatStyle = FlatStyle.Flat
        Me.rbAlleMassen.Font = New Font("Roboto", 9.0!)
        Me.rbAlleMassen.Location = New Point(6, 3)
        Me.rbAlleMassen.Margin = New Padding(4, 3, 4, 3)
        Me.rbAlleMassen.Name = "rbAlleMassen"
        Me.rbAlleMassen.Size = New Size(89, 18)
        Me.rbAlleMassen.TabIndex = 10
        Me.rbAlleMassen.TabStop = True
        Me.rbAlleMassen.Text = "Alle Massen"
        Me.rbAlleMassen.UseVisualStyleBackColor = True
        '
        'lblBMassen
        '
        Me.lblBMassen.AutoSize = True
        Me.lblBMassen.Font = New Font("Roboto", 9.0!)
        Me.lblBMassen.Location = New Point(9, 137)
        Me.lblBMassen.Margin = New Padding(4, 0, 4, 0)
        Me.lblBMassen.Name = "lblBMassen"
        Me.lblBMassen.Size = New Size(134, 14)
        Me.lblBMassen.TabIndex = 11
        Me.lblBMassen.Text = "Berücksichtigte Massen"
        '
        'gbSteif
        '
        Me.gbSteif.Controls.Add(Me.rbRedS)
        Me.gbSteif.Controls.Add(Me.rbUrsS)
        Me.gbSteif.Font = New Font("Roboto", 9.0!)
        Me.gbSteif.Location = New Point(7, 415)
        Me.gbSteif.Margin = New Padding(4, 3, 4, 3)
        Me.gbSteif.Name = "gbSteif"
        Me.gbSteif.Padding = New Padding(4, 3, 4, 3)
        Me.gbSteif.Size = New Size(369, 93)
        Me.gbSteif.TabIndex = 52
        Me.gbSteif.TabStop = False
        Me.gbSteif.Text = "Steifigkeitsreduktion für Antwortspektrumanalyse"
        '
        'rbRedS
        '
        Me.rbRedS.AutoSize = True
        Me.rbRedS.FlatStyle = FlatStyle.Flat
        Me.rbRedS.Font = New Font("Roboto", 9.0!)
        Me.rbRedS.Location = New Point(12, 55)
        Me.rbRedS.Margin = New Padding(4, 3, 4, 3)
        Me.rbRedS.Name = "rbRedS"
        Me.rbRedS.Size = New Size(136, 18)
        Me.rbRedS.TabIndex = 4
        Me.rbRedS.Text = "Reduzierte Steifigkeit"
        Me.rbRedS.UseVisualStyleBackColor = True
        '
        'rbUrsS
        '
        Me.rbUrsS.AutoSize = True
        Me.rbUrsS.Checked = True
        Me.rbUrsS.FlatStyle = FlatStyle.Flat
        Me.rbUrsS.Font = New Font("Roboto", 9.0!)
        Me.rbUrsS.Location = New Point(12, 30)
        Me.rbUrsS.Margin = New Padding(4, 3, 4, 3)
        Me.rbUrsS.Name = "rbUrsS"
        Me.rbUrsS.Size = New Size(155, 18)
        Me.rbUrsS.TabIndex = 3
        Me.rbUrsS.TabStop = True
        Me.rbUrsS.Text = "Ursprüngliche Steifigkeit"
        Me.rbUrsS.UseVisualStyleBackColor = True
        '
        'gbDiaph
        '
        Me.gbDiaph.Controls.Add(Me.cbDeckDia)
        Me.gbDiaph.Font = New Font("Roboto", 9.0!)
        Me.gbDiaph.Location = New Point(383, 133)
        Me.gbDiaph.Margin = New Padding(4, 3, 4, 3)
        Me.gbDiaph.Name = "gbDiaph"
        Me.gbDiaph.Padding = New Padding(4, 3, 4, 3)
        Me.gbDiaph.Size = New Size(271, 71)
        Me.gbDiaph.TabIndex = 51
        Me.gbDiaph.TabStop = False
        Me.gbDiaph.Text = "Diaphragma"
        '
        'cbDeckDia
        '
        Me.cbDeckDia.Font = New Font("Roboto", 9.0!)
        Me.cbDeckDia.Location = New Point(8, 16)
        Me.cbDeckDia.Margin = New Padding(4, 3, 4, 3)
        Me.cbDeckDia.Name = "cbDeckDia"
        Me.cbDeckDia.Size = New Size(259, 43)
        Me.cbDeckDia.TabIndex = 2
        Me.cbDeckDia.Text = "Deckenplatten werden in Diaphragmen konvertiert"
        Me.cbDeckDia.UseVisualStyleBackColor = True
        '
        'cb1Ord
        '
        Me.cb1Ord.Appearance = Appearance.Button
        Me.cb1Ord.BackColor = Color.Black
        Me.cb1Ord.Checked = True
        Me.cb1Ord.CheckState = CheckState.Checked
        Me.cb1Ord.FlatAppearance.BorderSize = 0
        Me.cb1Ord.FlatAppearance.CheckedBackColor = Color.Red
        Me.cb1Ord.FlatAppearance.MouseDownBackColor = Color.Red
        Me.cb1Ord.FlatAppearance.MouseOverBackColor = Color.Red
        Me.cb1Ord.FlatStyle = FlatStyle.Flat
        Me.cb1Ord.Font = New Font("Roboto", 11.0!, FontStyle.Bold)
        Me.cb1Ord.ForeColor = Color.White
        Me.cb1Ord.Location = New Point(7, 8)
        Me.cb1Ord.Margin = New Padding(1)
        Me.cb1Ord.Name = "cb1Ord"
        Me.cb1Ord.Size = New Size(187, 44)
        Me.cb1Ord.TabIndex = 54
        Me.cb1Ord.Text = "Schwingung (Th 1. Ord)"
        Me.cb1Ord.TextAlign = ContentAlignment.MiddleCenter
        Me.cb1Ord.UseVisualStyleBackColor = False
        '
        'cb2Ord
        '
        Me.cb2Ord.Appearance = Appearance.Button
        Me.cb2Ord.BackColor = Color.Black
        Me.cb2Ord.FlatAppearance.BorderSize = 0
        Me.cb2Ord.FlatAppearance.CheckedBackColor = Color.Red
        Me.cb2Ord.FlatAppearance.MouseDownBackColor = Color.Red
        Me.cb2Ord.FlatAppearance.MouseOverBackColor = Color.Red
        Me.cb2Ord.FlatStyle = FlatStyle.Flat
        Me.cb2Ord.Font = New Font("Roboto", 11.0!, FontStyle.Bold)
        Me.cb2Ord.ForeColor = Color.White
        Me.cb2Ord.Location = New Point(187, 8)
        Me.cb2Ord.Margin = New Padding(1)
        Me.cb2Ord.Name = "cb2Ord"
        Me.cb2Ord.Size = New Size(188, 44)
        Me.cb2Ord.TabIndex = 55
        Me.cb2Ord.Text = "Schwingung (Th 2. Ord)"
        Me.cb2Ord.TextAlign = ContentAlignment.MiddleCenter
        Me.cb2Ord.UseVisualStyleBackColor = False
        '
        'VibrationAnalysisForm
        '
        Me.AutoScaleDimensions = New SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.BackColor = Color.White
        Me.ClientSize = New Size(667, 519)
        Me.Controls.Add(Me.cb2Ord)
        Me.Controls.Add(Me.cb1Ord)
        Me.Controls.Add(Me.twLoad)
        Me.Controls.Add(Me.boxSchwin)
        Me.Controls.Add(Me.gbM)
        Me.Controls.Add(Me.lblAnzahlSchwin)
        Me.Controls.Add(Me.gbSteif)
        Me.Controls.Add(Me.gbDiaph)
        Me.Controls.Add(Me.gbKonvB)
        Me.Controls.Add(Me.lblBGKlasse)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New Font("Roboto", 9.0!)
        Me.FormBorderStyle = FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VibrationAnalysisForm"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = SizeGripStyle.Hide
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "VibrationAnalysis"
        CType(Me.boxSchwin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lblBGKlasse.ResumeLayout(False)
        Me.lblBGKlasse.PerformLayout()
        Me.gbKonvB.ResumeLayout(False)
        Me.gbKonvB.PerformLayout()
        Me.gbM.ResumeLayout(False)
        Me.gbM.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbSteif.ResumeLayout(False)
        Me.gbSteif.PerformLayout()
        Me.gbDiaph.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents twLoad As TreeView
    Friend WithEvents lblAnzahlSchwin As Label
    Friend WithEvents rbKons As RadioButton
    Friend WithEvents rbDiag As RadioButton
    Friend WithEvents cbmz As CheckBox
    Friend WithEvents cbmy As CheckBox
    Friend WithEvents cbmx As CheckBox
    Friend WithEvents lblMM As Label
    Friend WithEvents lblBM As Label
    Friend WithEvents btnAbbrechen As Button
    Friend WithEvents btnOK As Button
    Friend WithEvents tbMAI As TextBox
    Friend WithEvents tbEWK As TextBox
    Friend WithEvents tbEVK As TextBox
    Friend WithEvents boxSchwin As NumericUpDown
    Friend WithEvents rbLM As RadioButton
    Friend WithEvents rbM As RadioButton
    Friend WithEvents cbKM As CheckBox
    Friend WithEvents cbEM As CheckBox
    Friend WithEvents lblBGKlasse As GroupBox
    Friend WithEvents gbKonvB As GroupBox
    Friend WithEvents gbM As GroupBox
    Friend WithEvents lblEVK As Label
    Friend WithEvents lblEWK As Label
    Friend WithEvents lblMAI As Label
    Friend WithEvents cbKML As CheckBox
    Friend WithEvents cbKKML As CheckBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents cbGeschoss As ComboBox
    Friend WithEvents tbZ As TextBox
    Friend WithEvents rbUberGeschoss As RadioButton
    Friend WithEvents rbUberZ As RadioButton
    Friend WithEvents rbAlleMassen As RadioButton
    Friend WithEvents lblBMassen As Label
    Friend WithEvents gbSteif As GroupBox
    Friend WithEvents rbRedS As RadioButton
    Friend WithEvents rbUrsS As RadioButton
    Friend WithEvents gbDiaph As GroupBox
    Friend WithEvents cbDeckDia As CheckBox
    Friend WithEvents cb1Ord As CheckBox
    Friend WithEvents cb2Ord As CheckBox
End Class
