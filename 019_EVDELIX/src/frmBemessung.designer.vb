Partial Class frmBemessung
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(20.0R, -4000.0R)
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(14.0R, 5800.0R)
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(6.0R, 6000.0R)
        Dim DataPoint4 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(2.0R, 7500.0R)
        Dim DataPoint5 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(-2.0R, -9000.0R)
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint6 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(6000.0R, 12.0R)
        Dim DataPoint7 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(7000.0R, 8.0R)
        Dim DataPoint8 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(8000.0R, 4.0R)
        Dim DataPoint9 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(9000.0R, 0.0R)
        Dim DataPoint10 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(10000.0R, -4.0R)
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint11 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 20.0R)
        Dim DataPoint12 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(33437.0R, 0.0R)
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint13 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 20.0R)
        Dim DataPoint14 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(10533.0R, 20.0R)
        Dim DataPoint15 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(33437.0R, 6.3R)
        Dim DataPoint16 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(33437.0R, 0.0R)
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint41 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(33437.0R, 0.0R)
        Dim DataPoint42 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(33437.0R, 4.0R)
        Dim DataPoint17 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(22310.0R, 5.08R)
        Dim DataPoint18 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(22310.0R, 8.0R)
        Dim DataPoint43 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(19733.0R, 9.08R)
        Dim DataPoint44 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(19733.0R, 12.0R)
        Dim DataPoint19 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(12347.0R, 12.84R)
        Dim DataPoint20 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(12347.0R, 16.0R)
        Dim DataPoint45 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(10350.0R, 17.32R)
        Dim DataPoint46 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(10350.0R, 16.0R)
        Dim DataPoint47 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 20.0R)
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint21 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(20.0R, 4000.0R)
        Dim DataPoint22 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(13.0R, 5800.0R)
        Dim DataPoint23 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(6.0R, -6000.0R)
        Dim DataPoint24 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(2.0R, 7500.0R)
        Dim DataPoint25 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(-2.0R, 9000.0R)
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint31 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 20.0R)
        Dim DataPoint32 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1561.0R, 16.0R)
        Dim DataPoint33 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(2627.0R, 12.0R)
        Dim DataPoint34 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(-4113.0R, 8.0R)
        Dim DataPoint35 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(5840.0R, 4.0R)
        Dim DataPoint36 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(2500.0R, 0.0R)
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBemessung))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlBar = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.lblSecID1 = New System.Windows.Forms.Label()
        Me.lblSecIDF1 = New System.Windows.Forms.Label()
        Me.lblDomainID = New System.Windows.Forms.Label()
        Me.lblDomainIDF = New System.Windows.Forms.Label()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.cbSprache = New System.Windows.Forms.ComboBox()
        Me.pnlAll = New System.Windows.Forms.Panel()
        Me.gbDiagram = New System.Windows.Forms.GroupBox()
        Me.ChartVd = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChartNd = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChartMd = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnDiagramm = New System.Windows.Forms.Button()
        Me.cbAxisZeigen = New System.Windows.Forms.CheckBox()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.gb_10 = New System.Windows.Forms.GroupBox()
        Me.rb_Ausschalten = New System.Windows.Forms.RadioButton()
        Me.rb_selber = New System.Windows.Forms.RadioButton()
        Me.rb_vonAxis = New System.Windows.Forms.RadioButton()
        Me.gbFBiege = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.GroupBox()
        Me.lbl_swF = New System.Windows.Forms.Label()
        Me.lbl_BewehrungsgehaltWF = New System.Windows.Forms.Label()
        Me.lbl_dwF = New System.Windows.Forms.Label()
        Me.tb_swF = New System.Windows.Forms.TextBox()
        Me.tb_dwF = New System.Windows.Forms.TextBox()
        Me.lbl_BewehrungRandF = New System.Windows.Forms.GroupBox()
        Me.lbl_nrF = New System.Windows.Forms.Label()
        Me.tb_srF = New System.Windows.Forms.TextBox()
        Me.tb_drF = New System.Windows.Forms.TextBox()
        Me.lbl_BewehrungsgehaltRF = New System.Windows.Forms.Label()
        Me.tb_nrF = New System.Windows.Forms.TextBox()
        Me.lbl_dfF = New System.Windows.Forms.Label()
        Me.lbl_srF = New System.Windows.Forms.Label()
        Me.lbl_BewehrungsgehaltTF = New System.Windows.Forms.Label()
        Me.lbl_xF = New System.Windows.Forms.Label()
        Me.lbl_MrdF = New System.Windows.Forms.Label()
        Me.gbFSchub = New System.Windows.Forms.GroupBox()
        Me.nud_alphaf = New System.Windows.Forms.NumericUpDown()
        Me.lbl_VrdcF = New System.Windows.Forms.Label()
        Me.lbl_VrdsF = New System.Windows.Forms.Label()
        Me.lbl_alphaF = New System.Windows.Forms.Label()
        Me.lbl_df = New System.Windows.Forms.Label()
        Me.lbl_sf = New System.Windows.Forms.Label()
        Me.tb_df = New System.Windows.Forms.TextBox()
        Me.tb_sf = New System.Windows.Forms.TextBox()
        Me.gbFSchnitt = New System.Windows.Forms.GroupBox()
        Me.lbl_VUG = New System.Windows.Forms.Label()
        Me.lbl_Mu = New System.Windows.Forms.Label()
        Me.lbl_Mo = New System.Windows.Forms.Label()
        Me.gbParameterF = New System.Windows.Forms.GroupBox()
        Me.tb_einsp = New System.Windows.Forms.TextBox()
        Me.lbl_einsp = New System.Windows.Forms.Label()
        Me.tb_hUG = New System.Windows.Forms.TextBox()
        Me.tb_lwUG = New System.Windows.Forms.TextBox()
        Me.lbl_UG = New System.Windows.Forms.Label()
        Me.lbl_hUG = New System.Windows.Forms.Label()
        Me.tb_bwUG = New System.Windows.Forms.TextBox()
        Me.lbl_bwUG = New System.Windows.Forms.Label()
        Me.tb_VdEG = New System.Windows.Forms.TextBox()
        Me.tb_NdUG = New System.Windows.Forms.TextBox()
        Me.tb_MdEG = New System.Windows.Forms.TextBox()
        Me.lbl_NdUG = New System.Windows.Forms.Label()
        Me.lblVdEG = New System.Windows.Forms.Label()
        Me.lblMdEG = New System.Windows.Forms.Label()
        Me.pnlSchritt10 = New System.Windows.Forms.Panel()
        Me.btnSchritt10 = New System.Windows.Forms.Button()
        Me.gb_789 = New System.Windows.Forms.GroupBox()
        Me.dgElastisch = New System.Windows.Forms.DataGridView()
        Me.clGeschoss = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clMd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clNd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clVd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clWRand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clAnzRand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clDRand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clSRand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clWInnen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clDinnen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clSInnen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clx = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clMplusd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clMrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clDQBew = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clSQBew = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clDIag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clVplusd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clVrds = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clVrdc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clDBBew = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clSBBew = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clSecID1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clSecID2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlSchritte789 = New System.Windows.Forms.Panel()
        Me.btnSchritt789 = New System.Windows.Forms.Button()
        Me.gb_6 = New System.Windows.Forms.GroupBox()
        Me.lbl_Vrd_s = New System.Windows.Forms.Label()
        Me.lbl_Vrd_c = New System.Windows.Forms.Label()
        Me.tb_kc = New System.Windows.Forms.TextBox()
        Me.lbl_kc = New System.Windows.Forms.Label()
        Me.nud_diag = New System.Windows.Forms.NumericUpDown()
        Me.lbl_Vplusrd = New System.Windows.Forms.Label()
        Me.tb_n_geschoss = New System.Windows.Forms.TextBox()
        Me.lbl_n_geschoss = New System.Windows.Forms.Label()
        Me.lbl_diag = New System.Windows.Forms.Label()
        Me.tb_dv = New System.Windows.Forms.TextBox()
        Me.lbl_dv = New System.Windows.Forms.Label()
        Me.lbl_BewehrungsgehaltV = New System.Windows.Forms.Label()
        Me.tb_sv = New System.Windows.Forms.TextBox()
        Me.lbl_sv = New System.Windows.Forms.Label()
        Me.pnlSchritt6 = New System.Windows.Forms.Panel()
        Me.btnSchritt6 = New System.Windows.Forms.Button()
        Me.gb_5 = New System.Windows.Forms.GroupBox()
        Me.lblwwd = New System.Windows.Forms.Label()
        Me.lbl_dh = New System.Windows.Forms.Label()
        Me.lbl_sh = New System.Windows.Forms.Label()
        Me.tb_dh = New System.Windows.Forms.TextBox()
        Me.tb_sh = New System.Windows.Forms.TextBox()
        Me.pnlSchritt5 = New System.Windows.Forms.Panel()
        Me.btnSchritt5 = New System.Windows.Forms.Button()
        Me.gb_4 = New System.Windows.Forms.GroupBox()
        Me.lbl_lc = New System.Windows.Forms.Label()
        Me.pnlSchritt4 = New System.Windows.Forms.Panel()
        Me.btnSchritt4 = New System.Windows.Forms.Button()
        Me.gb_3 = New System.Windows.Forms.GroupBox()
        Me.lbl_bw_check = New System.Windows.Forms.Label()
        Me.pnlSchritt3 = New System.Windows.Forms.Panel()
        Me.btnSchritt3 = New System.Windows.Forms.Button()
        Me.gb_2 = New System.Windows.Forms.GroupBox()
        Me.lbl_BewehrungSteg = New System.Windows.Forms.GroupBox()
        Me.lbl_dw = New System.Windows.Forms.Label()
        Me.lbl_BewehrungsgehaltW = New System.Windows.Forms.Label()
        Me.tb_sw = New System.Windows.Forms.TextBox()
        Me.tb_dw = New System.Windows.Forms.TextBox()
        Me.lbl_sw = New System.Windows.Forms.Label()
        Me.lbl_BewehrungRand = New System.Windows.Forms.GroupBox()
        Me.lbl_nr = New System.Windows.Forms.Label()
        Me.lbl_BewehrungsgehaltR = New System.Windows.Forms.Label()
        Me.tb_sr = New System.Windows.Forms.TextBox()
        Me.lbl_dr = New System.Windows.Forms.Label()
        Me.tb_dr = New System.Windows.Forms.TextBox()
        Me.lbl_sr = New System.Windows.Forms.Label()
        Me.tb_nr = New System.Windows.Forms.TextBox()
        Me.picRandBewehrung = New System.Windows.Forms.PictureBox()
        Me.lbl_BewehrungsgehaltT = New System.Windows.Forms.Label()
        Me.lbl_x = New System.Windows.Forms.Label()
        Me.lbl_Mrd = New System.Windows.Forms.Label()
        Me.lbl_x2 = New System.Windows.Forms.Label()
        Me.lbl_Mplusrd = New System.Windows.Forms.Label()
        Me.pnlSchritt2 = New System.Windows.Forms.Panel()
        Me.btnSchritt2 = New System.Windows.Forms.Button()
        Me.gb_1 = New System.Windows.Forms.GroupBox()
        Me.lblHpl = New System.Windows.Forms.Label()
        Me.lblSchlankheit = New System.Windows.Forms.Label()
        Me.pnlSchritt1 = New System.Windows.Forms.Panel()
        Me.btnSchritt1 = New System.Windows.Forms.Button()
        Me.gb_Parameter = New System.Windows.Forms.GroupBox()
        Me.cb_LastTypeToRead = New System.Windows.Forms.ComboBox()
        Me.cb_Lastitem = New System.Windows.Forms.ComboBox()
        Me.cbDukti = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_dravolio = New System.Windows.Forms.Label()
        Me.cbT1 = New System.Windows.Forms.ComboBox()
        Me.tb_hs = New System.Windows.Forms.TextBox()
        Me.tb_lw = New System.Windows.Forms.TextBox()
        Me.lbl_lw = New System.Windows.Forms.Label()
        Me.lbl_hs = New System.Windows.Forms.Label()
        Me.tb_bw0 = New System.Windows.Forms.TextBox()
        Me.tb_bw = New System.Windows.Forms.TextBox()
        Me.lbl_bw0 = New System.Windows.Forms.Label()
        Me.lbl_bw = New System.Windows.Forms.Label()
        Me.tb_Vd = New System.Windows.Forms.TextBox()
        Me.tb_Nd = New System.Windows.Forms.TextBox()
        Me.tb_Md = New System.Windows.Forms.TextBox()
        Me.lbl_Nd = New System.Windows.Forms.Label()
        Me.lbl_Vd = New System.Windows.Forms.Label()
        Me.lbl_Md = New System.Windows.Forms.Label()
        Me.tb_c = New System.Windows.Forms.TextBox()
        Me.tb_fcd = New System.Windows.Forms.TextBox()
        Me.tb_fsd = New System.Windows.Forms.TextBox()
        Me.tb_fsk = New System.Windows.Forms.TextBox()
        Me.lbl_c = New System.Windows.Forms.Label()
        Me.lbl_fcd = New System.Windows.Forms.Label()
        Me.lbl_fsd = New System.Windows.Forms.Label()
        Me.lbl_fsk = New System.Windows.Forms.Label()
        Me.tb_q = New System.Windows.Forms.TextBox()
        Me.tb_T1 = New System.Windows.Forms.TextBox()
        Me.tb_TC = New System.Windows.Forms.TextBox()
        Me.lbl_q = New System.Windows.Forms.Label()
        Me.lbl_T1 = New System.Windows.Forms.Label()
        Me.lbl_TC = New System.Windows.Forms.Label()
        Me.tb_hw = New System.Windows.Forms.TextBox()
        Me.lbl_hw = New System.Windows.Forms.Label()
        Me.pnlParameter = New System.Windows.Forms.Panel()
        Me.btnParameter = New System.Windows.Forms.Button()
        Me.errBemessung = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pnlBar.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAll.SuspendLayout()
        Me.gbDiagram.SuspendLayout()
        CType(Me.ChartVd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartNd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartMd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.gb_10.SuspendLayout()
        Me.gbFBiege.SuspendLayout()
        Me.Label7.SuspendLayout()
        Me.lbl_BewehrungRandF.SuspendLayout()
        Me.gbFSchub.SuspendLayout()
        CType(Me.nud_alphaf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbFSchnitt.SuspendLayout()
        Me.gbParameterF.SuspendLayout()
        Me.pnlSchritt10.SuspendLayout()
        Me.gb_789.SuspendLayout()
        CType(Me.dgElastisch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSchritte789.SuspendLayout()
        Me.gb_6.SuspendLayout()
        CType(Me.nud_diag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSchritt6.SuspendLayout()
        Me.gb_5.SuspendLayout()
        Me.pnlSchritt5.SuspendLayout()
        Me.gb_4.SuspendLayout()
        Me.pnlSchritt4.SuspendLayout()
        Me.gb_3.SuspendLayout()
        Me.pnlSchritt3.SuspendLayout()
        Me.gb_2.SuspendLayout()
        Me.lbl_BewehrungSteg.SuspendLayout()
        Me.lbl_BewehrungRand.SuspendLayout()
        CType(Me.picRandBewehrung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSchritt2.SuspendLayout()
        Me.gb_1.SuspendLayout()
        Me.pnlSchritt1.SuspendLayout()
        Me.gb_Parameter.SuspendLayout()
        Me.pnlParameter.SuspendLayout()
        CType(Me.errBemessung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBar
        '
        Me.pnlBar.BackColor = System.Drawing.Color.Black
        Me.pnlBar.Controls.Add(Me.btnInfo)
        Me.pnlBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBar.Location = New System.Drawing.Point(0, 79)
        Me.pnlBar.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.pnlBar.Name = "pnlBar"
        Me.pnlBar.Size = New System.Drawing.Size(900, 44)
        Me.pnlBar.TabIndex = 87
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
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblSecID1)
        Me.pnlTop.Controls.Add(Me.lblSecIDF1)
        Me.pnlTop.Controls.Add(Me.lblDomainID)
        Me.pnlTop.Controls.Add(Me.lblDomainIDF)
        Me.pnlTop.Controls.Add(Me.pbLogo)
        Me.pnlTop.Controls.Add(Me.cbSprache)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(900, 79)
        Me.pnlTop.TabIndex = 88
        '
        'lblSecID1
        '
        Me.lblSecID1.AutoSize = True
        Me.lblSecID1.Location = New System.Drawing.Point(571, 51)
        Me.lblSecID1.Name = "lblSecID1"
        Me.lblSecID1.Size = New System.Drawing.Size(50, 17)
        Me.lblSecID1.TabIndex = 64
        Me.lblSecID1.Text = "Label1"
        Me.lblSecID1.Visible = False
        '
        'lblSecIDF1
        '
        Me.lblSecIDF1.AutoSize = True
        Me.lblSecIDF1.Location = New System.Drawing.Point(751, 55)
        Me.lblSecIDF1.Name = "lblSecIDF1"
        Me.lblSecIDF1.Size = New System.Drawing.Size(50, 17)
        Me.lblSecIDF1.TabIndex = 63
        Me.lblSecIDF1.Text = "Label1"
        Me.lblSecIDF1.Visible = False
        '
        'lblDomainID
        '
        Me.lblDomainID.AutoSize = True
        Me.lblDomainID.Location = New System.Drawing.Point(695, 34)
        Me.lblDomainID.Name = "lblDomainID"
        Me.lblDomainID.Size = New System.Drawing.Size(15, 17)
        Me.lblDomainID.TabIndex = 62
        Me.lblDomainID.Text = "x"
        Me.lblDomainID.Visible = False
        '
        'lblDomainIDF
        '
        Me.lblDomainIDF.AutoSize = True
        Me.lblDomainIDF.Location = New System.Drawing.Point(633, 34)
        Me.lblDomainIDF.Name = "lblDomainIDF"
        Me.lblDomainIDF.Size = New System.Drawing.Size(15, 17)
        Me.lblDomainIDF.TabIndex = 61
        Me.lblDomainIDF.Text = "x"
        Me.lblDomainIDF.Visible = False
        '
        'pbLogo
        '
        Me.pbLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbLogo.Location = New System.Drawing.Point(16, 12)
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
        Me.cbSprache.Items.AddRange(New Object() {"DE", "FR", "PTBR", "EN"})
        Me.cbSprache.Location = New System.Drawing.Point(820, 12)
        Me.cbSprache.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.cbSprache.Name = "cbSprache"
        Me.cbSprache.Size = New System.Drawing.Size(63, 23)
        Me.cbSprache.TabIndex = 15
        '
        'pnlAll
        '
        Me.pnlAll.AutoScroll = True
        Me.pnlAll.Controls.Add(Me.gbDiagram)
        Me.pnlAll.Controls.Add(Me.Panel2)
        Me.pnlAll.Controls.Add(Me.gb_10)
        Me.pnlAll.Controls.Add(Me.pnlSchritt10)
        Me.pnlAll.Controls.Add(Me.gb_789)
        Me.pnlAll.Controls.Add(Me.pnlSchritte789)
        Me.pnlAll.Controls.Add(Me.gb_6)
        Me.pnlAll.Controls.Add(Me.pnlSchritt6)
        Me.pnlAll.Controls.Add(Me.gb_5)
        Me.pnlAll.Controls.Add(Me.pnlSchritt5)
        Me.pnlAll.Controls.Add(Me.gb_4)
        Me.pnlAll.Controls.Add(Me.pnlSchritt4)
        Me.pnlAll.Controls.Add(Me.gb_3)
        Me.pnlAll.Controls.Add(Me.pnlSchritt3)
        Me.pnlAll.Controls.Add(Me.gb_2)
        Me.pnlAll.Controls.Add(Me.pnlSchritt2)
        Me.pnlAll.Controls.Add(Me.gb_1)
        Me.pnlAll.Controls.Add(Me.pnlSchritt1)
        Me.pnlAll.Controls.Add(Me.gb_Parameter)
        Me.pnlAll.Controls.Add(Me.pnlParameter)
        Me.pnlAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAll.Location = New System.Drawing.Point(0, 123)
        Me.pnlAll.Name = "pnlAll"
        Me.pnlAll.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.pnlAll.Size = New System.Drawing.Size(900, 318)
        Me.pnlAll.TabIndex = 89
        '
        'gbDiagram
        '
        Me.gbDiagram.Controls.Add(Me.ChartVd)
        Me.gbDiagram.Controls.Add(Me.Chart1)
        Me.gbDiagram.Controls.Add(Me.ChartNd)
        Me.gbDiagram.Controls.Add(Me.ChartMd)
        Me.gbDiagram.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbDiagram.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbDiagram.Location = New System.Drawing.Point(0, 1866)
        Me.gbDiagram.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbDiagram.Name = "gbDiagram"
        Me.gbDiagram.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbDiagram.Size = New System.Drawing.Size(883, 296)
        Me.gbDiagram.TabIndex = 134
        Me.gbDiagram.TabStop = False
        Me.gbDiagram.Text = "Diagramme"
        Me.gbDiagram.Visible = False
        '
        'ChartVd
        '
        Me.ChartVd.BorderlineColor = System.Drawing.Color.Black
        Me.ChartVd.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.ChartVd.BorderlineWidth = 0
        ChartArea5.Area3DStyle.PointGapDepth = 0
        ChartArea5.AxisX.Crossing = -100.0R
        ChartArea5.AxisX.IsLabelAutoFit = False
        ChartArea5.AxisX.LabelAutoFitMaxFontSize = 7
        ChartArea5.AxisX.LabelAutoFitMinFontSize = 5
        ChartArea5.AxisX.LabelStyle.Enabled = False
        ChartArea5.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea5.AxisX.LabelStyle.IsEndLabelVisible = False
        ChartArea5.AxisX.LabelStyle.TruncatedLabels = True
        ChartArea5.AxisX.LineWidth = 3
        ChartArea5.AxisX.MajorGrid.Enabled = False
        ChartArea5.AxisX.MajorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea5.AxisX.MajorTickMark.Enabled = False
        ChartArea5.AxisX.Minimum = -4.0R
        ChartArea5.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea5.AxisY.Crossing = 0R
        ChartArea5.AxisY.IsLabelAutoFit = False
        ChartArea5.AxisY.IsMarginVisible = False
        ChartArea5.AxisY.IsReversed = True
        ChartArea5.AxisY.LabelAutoFitMinFontSize = 5
        ChartArea5.AxisY.LabelStyle.Enabled = False
        ChartArea5.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea5.AxisY.LabelStyle.Interval = 1.0R
        ChartArea5.AxisY.MajorGrid.Enabled = False
        ChartArea5.AxisY.MajorGrid.Interval = 0R
        ChartArea5.AxisY.MajorGrid.IntervalOffset = 0R
        ChartArea5.AxisY.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea5.AxisY.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea5.AxisY.MajorTickMark.Enabled = False
        ChartArea5.AxisY.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.AcrossAxis
        ChartArea5.AxisY.Title = "Vd [kN]"
        ChartArea5.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea5.IsSameFontSizeForAllAxes = True
        ChartArea5.Name = "ChartArea1"
        Me.ChartVd.ChartAreas.Add(ChartArea5)
        Me.ChartVd.Cursor = System.Windows.Forms.Cursors.Default
        Legend5.Enabled = False
        Legend5.Name = "Legend1"
        Me.ChartVd.Legends.Add(Legend5)
        Me.ChartVd.Location = New System.Drawing.Point(331, 19)
        Me.ChartVd.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ChartVd.Name = "ChartVd"
        Series5.BorderColor = System.Drawing.Color.Black
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series5.Color = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(176, Byte), Integer))
        Series5.CustomProperties = "DrawSideBySide=True, BarLabelStyle=Right, PointWidth=1"
        Series5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Series5.IsValueShownAsLabel = True
        Series5.IsVisibleInLegend = False
        Series5.Legend = "Legend1"
        Series5.MarkerBorderColor = System.Drawing.Color.Black
        Series5.MarkerSize = 2
        Series5.Name = "Vd"
        DataPoint1.AxisLabel = "EG"
        DataPoint1.IsValueShownAsLabel = False
        DataPoint1.Label = ""
        DataPoint2.AxisLabel = "1 OG"
        DataPoint2.IsValueShownAsLabel = True
        DataPoint2.Label = ""
        DataPoint3.Label = ""
        DataPoint4.Label = ""
        DataPoint5.Label = ""
        Series5.Points.Add(DataPoint1)
        Series5.Points.Add(DataPoint2)
        Series5.Points.Add(DataPoint3)
        Series5.Points.Add(DataPoint4)
        Series5.Points.Add(DataPoint5)
        Series5.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series5.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Int32
        Me.ChartVd.Series.Add(Series5)
        Me.ChartVd.Size = New System.Drawing.Size(150, 270)
        Me.ChartVd.TabIndex = 85
        Me.ChartVd.Text = "Chart3"
        '
        'Chart1
        '
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.Chart1.BorderlineWidth = 0
        ChartArea2.AxisX.Crossing = -1.7976931348623157E+308R
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.IsMarginVisible = False
        ChartArea2.AxisX.IsReversed = True
        ChartArea2.AxisX.IsStartedFromZero = False
        ChartArea2.AxisX.LabelAutoFitMinFontSize = 5
        ChartArea2.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisX.LabelStyle.Format = "F0"
        ChartArea2.AxisX.LabelStyle.Interval = 0R
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea2.AxisX.MajorTickMark.Enabled = False
        ChartArea2.AxisX.Title = "M [kNm]"
        ChartArea2.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisY.Crossing = -4.0R
        ChartArea2.AxisY.Interval = 5.0R
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.LabelAutoFitMinFontSize = 5
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisY.MajorGrid.Interval = 0R
        ChartArea2.AxisY.MajorGrid.IntervalOffset = 0R
        ChartArea2.AxisY.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea2.AxisY.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea2.AxisY.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.None
        ChartArea2.AxisY.Maximum = 25.0R
        ChartArea2.AxisY.Minimum = -4.0R
        ChartArea2.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated270
        ChartArea2.AxisY.Title = "h [m]"
        ChartArea2.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.IsSameFontSizeForAllAxes = True
        ChartArea2.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Me.Chart1.Cursor = System.Windows.Forms.Cursors.Default
        Legend2.IsDockedInsideChartArea = False
        Legend2.ItemColumnSpacing = 20
        Legend2.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
        Legend2.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend2)
        Me.Chart1.Location = New System.Drawing.Point(495, 19)
        Me.Chart1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Chart1.Name = "Chart1"
        Series2.BorderWidth = 2
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Legend = "Legend1"
        Series2.Name = "Md"
        Series2.Points.Add(DataPoint6)
        Series2.Points.Add(DataPoint7)
        Series2.Points.Add(DataPoint8)
        Series2.Points.Add(DataPoint9)
        Series2.Points.Add(DataPoint10)
        Series3.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Legend = "Legend1"
        Series3.Name = "Höhere Mode"
        Series3.Points.Add(DataPoint11)
        Series3.Points.Add(DataPoint12)
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Legend = "Legend1"
        Series4.Name = "Überfestigkeit"
        Series4.Points.Add(DataPoint13)
        Series4.Points.Add(DataPoint14)
        Series4.Points.Add(DataPoint15)
        Series4.Points.Add(DataPoint16)
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Indigo
        Series1.Legend = "Legend1"
        Series1.Name = "Mrd"
        Series1.Points.Add(DataPoint41)
        Series1.Points.Add(DataPoint42)
        Series1.Points.Add(DataPoint17)
        Series1.Points.Add(DataPoint18)
        Series1.Points.Add(DataPoint43)
        Series1.Points.Add(DataPoint44)
        Series1.Points.Add(DataPoint19)
        Series1.Points.Add(DataPoint20)
        Series1.Points.Add(DataPoint45)
        Series1.Points.Add(DataPoint46)
        Series1.Points.Add(DataPoint47)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Series.Add(Series4)
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(385, 270)
        Me.Chart1.TabIndex = 82
        Me.Chart1.TabStop = False
        Me.Chart1.Text = "Chart1"
        Me.Chart1.Visible = False
        '
        'ChartNd
        '
        Me.ChartNd.BorderlineColor = System.Drawing.Color.Black
        Me.ChartNd.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.ChartNd.BorderlineWidth = 0
        ChartArea3.Area3DStyle.PointGapDepth = 0
        ChartArea3.AxisX.Crossing = -4.0R
        ChartArea3.AxisX.LabelAutoFitMaxFontSize = 7
        ChartArea3.AxisX.LabelAutoFitMinFontSize = 5
        ChartArea3.AxisX.LabelStyle.Enabled = False
        ChartArea3.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea3.AxisX.LabelStyle.IsEndLabelVisible = False
        ChartArea3.AxisX.LabelStyle.TruncatedLabels = True
        ChartArea3.AxisX.LineWidth = 3
        ChartArea3.AxisX.MajorGrid.Enabled = False
        ChartArea3.AxisX.MajorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea3.AxisX.MajorTickMark.Enabled = False
        ChartArea3.AxisX.Maximum = 16.1R
        ChartArea3.AxisX.Minimum = -4.0R
        ChartArea3.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea3.AxisY.Crossing = 0R
        ChartArea3.AxisY.IsLabelAutoFit = False
        ChartArea3.AxisY.IsMarginVisible = False
        ChartArea3.AxisY.IsReversed = True
        ChartArea3.AxisY.LabelAutoFitMinFontSize = 5
        ChartArea3.AxisY.LabelStyle.Enabled = False
        ChartArea3.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea3.AxisY.LabelStyle.Interval = 1.0R
        ChartArea3.AxisY.MajorGrid.Enabled = False
        ChartArea3.AxisY.MajorGrid.Interval = 0R
        ChartArea3.AxisY.MajorGrid.IntervalOffset = 0R
        ChartArea3.AxisY.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea3.AxisY.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea3.AxisY.MajorTickMark.Enabled = False
        ChartArea3.AxisY.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.AcrossAxis
        ChartArea3.AxisY.Title = "Nd [kN]"
        ChartArea3.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea3.IsSameFontSizeForAllAxes = True
        ChartArea3.Name = "ChartArea1"
        Me.ChartNd.ChartAreas.Add(ChartArea3)
        Me.ChartNd.Cursor = System.Windows.Forms.Cursors.Default
        Legend3.Enabled = False
        Legend3.Name = "Legend1"
        Me.ChartNd.Legends.Add(Legend3)
        Me.ChartNd.Location = New System.Drawing.Point(171, 19)
        Me.ChartNd.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ChartNd.Name = "ChartNd"
        Series9.BorderColor = System.Drawing.Color.Black
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series9.Color = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(176, Byte), Integer))
        Series9.CustomProperties = "DrawSideBySide=True, EmptyPointValue=Zero, BarLabelStyle=Right, PointWidth=1"
        Series9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Series9.IsValueShownAsLabel = True
        Series9.IsVisibleInLegend = False
        Series9.Legend = "Legend1"
        Series9.MarkerBorderColor = System.Drawing.Color.Black
        Series9.MarkerSize = 2
        Series9.Name = "Nd"
        DataPoint21.AxisLabel = "EG"
        DataPoint21.IsValueShownAsLabel = False
        DataPoint21.Label = ""
        DataPoint22.AxisLabel = "1 OG"
        DataPoint22.CustomProperties = "BarLabelStyle=Outside"
        DataPoint22.IsValueShownAsLabel = True
        DataPoint22.Label = "EG = 5800"
        DataPoint23.Label = ""
        DataPoint24.Label = ""
        DataPoint25.Label = ""
        Series9.Points.Add(DataPoint21)
        Series9.Points.Add(DataPoint22)
        Series9.Points.Add(DataPoint23)
        Series9.Points.Add(DataPoint24)
        Series9.Points.Add(DataPoint25)
        Series9.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.Yes
        Series9.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series9.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Int32
        Me.ChartNd.Series.Add(Series9)
        Me.ChartNd.Size = New System.Drawing.Size(150, 270)
        Me.ChartNd.TabIndex = 84
        Me.ChartNd.Text = "Chart3"
        '
        'ChartMd
        '
        Me.ChartMd.BorderlineColor = System.Drawing.Color.Black
        Me.ChartMd.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.ChartMd.BorderlineWidth = 0
        ChartArea1.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.All
        ChartArea1.AxisX.Crossing = 0R
        ChartArea1.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.IsMarginVisible = False
        ChartArea1.AxisX.IsReversed = True
        ChartArea1.AxisX.IsStartedFromZero = False
        ChartArea1.AxisX.LabelAutoFitMinFontSize = 5
        ChartArea1.AxisX.LabelStyle.Enabled = False
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        ChartArea1.AxisX.LabelStyle.Interval = 0R
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea1.AxisX.MajorTickMark.Enabled = False
        ChartArea1.AxisX.Title = "M [kNm]"
        ChartArea1.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisX2.IsReversed = True
        ChartArea1.AxisY.Crossing = 0R
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.IsMarginVisible = False
        ChartArea1.AxisY.IsMarksNextToAxis = False
        ChartArea1.AxisY.IsStartedFromZero = False
        ChartArea1.AxisY.LabelAutoFitMaxFontSize = 7
        ChartArea1.AxisY.LabelAutoFitMinFontSize = 5
        ChartArea1.AxisY.LabelAutoFitStyle = CType((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisY.LabelStyle.Enabled = False
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        ChartArea1.AxisY.LineWidth = 3
        ChartArea1.AxisY.MajorGrid.Enabled = False
        ChartArea1.AxisY.MajorGrid.Interval = 25.0R
        ChartArea1.AxisY.MajorGrid.IntervalOffset = 0R
        ChartArea1.AxisY.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY.MajorTickMark.Enabled = False
        ChartArea1.AxisY.MajorTickMark.Size = 4.0!
        ChartArea1.AxisY.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.AcrossAxis
        ChartArea1.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated270
        ChartArea1.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.CursorX.AxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        ChartArea1.IsSameFontSizeForAllAxes = True
        ChartArea1.Name = "ChartArea1"
        Me.ChartMd.ChartAreas.Add(ChartArea1)
        Me.ChartMd.Cursor = System.Windows.Forms.Cursors.Default
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.ChartMd.Legends.Add(Legend1)
        Me.ChartMd.Location = New System.Drawing.Point(11, 19)
        Me.ChartMd.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ChartMd.Name = "ChartMd"
        Me.ChartMd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Series6.BorderColor = System.Drawing.Color.Black
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.SplineArea
        Series6.Color = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(176, Byte), Integer))
        Series6.CustomProperties = "LabelStyle=Right"
        Series6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Series6.IsVisibleInLegend = False
        Series6.Legend = "Legend1"
        Series6.Name = "Md"
        DataPoint31.AxisLabel = ""
        DataPoint31.CustomProperties = "LabelStyle=Top"
        DataPoint31.IsValueShownAsLabel = False
        DataPoint31.Label = ""
        DataPoint35.IsValueShownAsLabel = False
        DataPoint36.IsValueShownAsLabel = False
        Series6.Points.Add(DataPoint31)
        Series6.Points.Add(DataPoint32)
        Series6.Points.Add(DataPoint33)
        Series6.Points.Add(DataPoint34)
        Series6.Points.Add(DataPoint35)
        Series6.Points.Add(DataPoint36)
        Series6.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series6.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Me.ChartMd.Series.Add(Series6)
        Me.ChartMd.Size = New System.Drawing.Size(150, 270)
        Me.ChartMd.TabIndex = 83
        Me.ChartMd.Text = "Chart2"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.btnDiagramm)
        Me.Panel2.Controls.Add(Me.cbAxisZeigen)
        Me.Panel2.Controls.Add(Me.btnGo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Panel2.Location = New System.Drawing.Point(0, 1829)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(883, 37)
        Me.Panel2.TabIndex = 115
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.Red
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1385, 0)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(200, 37)
        Me.Button2.TabIndex = 33
        Me.Button2.Text = "Wand bemessen"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnDiagramm
        '
        Me.btnDiagramm.AutoSize = True
        Me.btnDiagramm.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDiagramm.BackColor = System.Drawing.Color.Red
        Me.btnDiagramm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDiagramm.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDiagramm.FlatAppearance.BorderSize = 0
        Me.btnDiagramm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnDiagramm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnDiagramm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDiagramm.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnDiagramm.ForeColor = System.Drawing.Color.White
        Me.btnDiagramm.Location = New System.Drawing.Point(0, 0)
        Me.btnDiagramm.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDiagramm.Name = "btnDiagramm"
        Me.btnDiagramm.Padding = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.btnDiagramm.Size = New System.Drawing.Size(259, 37)
        Me.btnDiagramm.TabIndex = 29
        Me.btnDiagramm.Text = "⇣ ⇣ Diagramme der Lasten zeigen"
        Me.btnDiagramm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDiagramm.UseVisualStyleBackColor = False
        '
        'cbAxisZeigen
        '
        Me.cbAxisZeigen.AutoSize = True
        Me.cbAxisZeigen.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbAxisZeigen.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cbAxisZeigen.Location = New System.Drawing.Point(514, 0)
        Me.cbAxisZeigen.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbAxisZeigen.Name = "cbAxisZeigen"
        Me.cbAxisZeigen.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.cbAxisZeigen.Size = New System.Drawing.Size(169, 37)
        Me.cbAxisZeigen.TabIndex = 32
        Me.cbAxisZeigen.Text = "Wände in AxisVM zeigen"
        Me.cbAxisZeigen.UseVisualStyleBackColor = True
        '
        'btnGo
        '
        Me.btnGo.BackColor = System.Drawing.Color.Red
        Me.btnGo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGo.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGo.FlatAppearance.BorderSize = 0
        Me.btnGo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnGo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnGo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGo.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnGo.ForeColor = System.Drawing.Color.White
        Me.btnGo.Location = New System.Drawing.Point(683, 0)
        Me.btnGo.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(200, 37)
        Me.btnGo.TabIndex = 33
        Me.btnGo.Text = "Wand bemessen"
        Me.btnGo.UseVisualStyleBackColor = False
        '
        'gb_10
        '
        Me.gb_10.Controls.Add(Me.rb_Ausschalten)
        Me.gb_10.Controls.Add(Me.rb_selber)
        Me.gb_10.Controls.Add(Me.rb_vonAxis)
        Me.gb_10.Controls.Add(Me.gbFBiege)
        Me.gb_10.Controls.Add(Me.gbFSchub)
        Me.gb_10.Controls.Add(Me.gbFSchnitt)
        Me.gb_10.Controls.Add(Me.gbParameterF)
        Me.gb_10.Dock = System.Windows.Forms.DockStyle.Top
        Me.gb_10.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gb_10.Location = New System.Drawing.Point(0, 1423)
        Me.gb_10.Name = "gb_10"
        Me.gb_10.Size = New System.Drawing.Size(883, 406)
        Me.gb_10.TabIndex = 132
        Me.gb_10.TabStop = False
        Me.gb_10.Visible = False
        '
        'rb_Ausschalten
        '
        Me.rb_Ausschalten.Appearance = System.Windows.Forms.Appearance.Button
        Me.rb_Ausschalten.BackColor = System.Drawing.Color.Red
        Me.rb_Ausschalten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rb_Ausschalten.FlatAppearance.BorderSize = 0
        Me.rb_Ausschalten.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.rb_Ausschalten.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.rb_Ausschalten.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.rb_Ausschalten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rb_Ausschalten.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.rb_Ausschalten.ForeColor = System.Drawing.Color.White
        Me.rb_Ausschalten.Location = New System.Drawing.Point(172, 14)
        Me.rb_Ausschalten.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rb_Ausschalten.Name = "rb_Ausschalten"
        Me.rb_Ausschalten.Size = New System.Drawing.Size(312, 44)
        Me.rb_Ausschalten.TabIndex = 78
        Me.rb_Ausschalten.Text = "Bemessung der Wandfundation ausschalten"
        Me.rb_Ausschalten.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rb_Ausschalten.UseVisualStyleBackColor = False
        '
        'rb_selber
        '
        Me.rb_selber.Appearance = System.Windows.Forms.Appearance.Button
        Me.rb_selber.BackColor = System.Drawing.Color.Red
        Me.rb_selber.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rb_selber.Checked = True
        Me.rb_selber.FlatAppearance.BorderSize = 0
        Me.rb_selber.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.rb_selber.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.rb_selber.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.rb_selber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rb_selber.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.rb_selber.ForeColor = System.Drawing.Color.White
        Me.rb_selber.Location = New System.Drawing.Point(7, 14)
        Me.rb_selber.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rb_selber.Name = "rb_selber"
        Me.rb_selber.Size = New System.Drawing.Size(158, 44)
        Me.rb_selber.TabIndex = 76
        Me.rb_selber.TabStop = True
        Me.rb_selber.Text = "Werte ausfüllen"
        Me.rb_selber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rb_selber.UseVisualStyleBackColor = False
        '
        'rb_vonAxis
        '
        Me.rb_vonAxis.Appearance = System.Windows.Forms.Appearance.Button
        Me.rb_vonAxis.BackColor = System.Drawing.Color.Red
        Me.rb_vonAxis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rb_vonAxis.FlatAppearance.BorderSize = 0
        Me.rb_vonAxis.FlatAppearance.CheckedBackColor = System.Drawing.Color.Firebrick
        Me.rb_vonAxis.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.rb_vonAxis.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.rb_vonAxis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rb_vonAxis.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.rb_vonAxis.ForeColor = System.Drawing.Color.White
        Me.rb_vonAxis.Location = New System.Drawing.Point(490, 14)
        Me.rb_vonAxis.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rb_vonAxis.Name = "rb_vonAxis"
        Me.rb_vonAxis.Size = New System.Drawing.Size(270, 44)
        Me.rb_vonAxis.TabIndex = 77
        Me.rb_vonAxis.Text = "Wandfundation in AxisVM auswählen"
        Me.rb_vonAxis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rb_vonAxis.UseVisualStyleBackColor = False
        Me.rb_vonAxis.Visible = False
        '
        'gbFBiege
        '
        Me.gbFBiege.Controls.Add(Me.Label7)
        Me.gbFBiege.Controls.Add(Me.lbl_BewehrungRandF)
        Me.gbFBiege.Controls.Add(Me.lbl_BewehrungsgehaltTF)
        Me.gbFBiege.Controls.Add(Me.lbl_xF)
        Me.gbFBiege.Controls.Add(Me.lbl_MrdF)
        Me.gbFBiege.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbFBiege.ForeColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gbFBiege.Location = New System.Drawing.Point(8, 237)
        Me.gbFBiege.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbFBiege.Name = "gbFBiege"
        Me.gbFBiege.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbFBiege.Size = New System.Drawing.Size(865, 153)
        Me.gbFBiege.TabIndex = 81
        Me.gbFBiege.TabStop = False
        Me.gbFBiege.Text = "Schritt 10.3: Biegebemessung"
        '
        'Label7
        '
        Me.Label7.Controls.Add(Me.lbl_swF)
        Me.Label7.Controls.Add(Me.lbl_BewehrungsgehaltWF)
        Me.Label7.Controls.Add(Me.lbl_dwF)
        Me.Label7.Controls.Add(Me.tb_swF)
        Me.Label7.Controls.Add(Me.tb_dwF)
        Me.Label7.Location = New System.Drawing.Point(347, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(339, 108)
        Me.Label7.TabIndex = 79
        Me.Label7.TabStop = False
        Me.Label7.Text = "Bewehrung Stegelement"
        '
        'lbl_swF
        '
        Me.lbl_swF.ForeColor = System.Drawing.Color.Black
        Me.lbl_swF.Location = New System.Drawing.Point(7, 52)
        Me.lbl_swF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_swF.Name = "lbl_swF"
        Me.lbl_swF.Size = New System.Drawing.Size(125, 16)
        Me.lbl_swF.TabIndex = 63
        Me.lbl_swF.Text = "Teilung [mm]"
        Me.lbl_swF.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_BewehrungsgehaltWF
        '
        Me.lbl_BewehrungsgehaltWF.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbl_BewehrungsgehaltWF.ForeColor = System.Drawing.Color.Black
        Me.lbl_BewehrungsgehaltWF.Location = New System.Drawing.Point(224, 18)
        Me.lbl_BewehrungsgehaltWF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_BewehrungsgehaltWF.Name = "lbl_BewehrungsgehaltWF"
        Me.lbl_BewehrungsgehaltWF.Size = New System.Drawing.Size(112, 87)
        Me.lbl_BewehrungsgehaltWF.TabIndex = 68
        Me.lbl_BewehrungsgehaltWF.Text = "Bewehrungsgehalt"
        Me.lbl_BewehrungsgehaltWF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_dwF
        '
        Me.lbl_dwF.ForeColor = System.Drawing.Color.Black
        Me.lbl_dwF.Location = New System.Drawing.Point(8, 22)
        Me.lbl_dwF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_dwF.Name = "lbl_dwF"
        Me.lbl_dwF.Size = New System.Drawing.Size(125, 16)
        Me.lbl_dwF.TabIndex = 62
        Me.lbl_dwF.Text = "ø [mm]"
        Me.lbl_dwF.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_swF
        '
        Me.tb_swF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_swF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_swF.ForeColor = System.Drawing.Color.Black
        Me.tb_swF.Location = New System.Drawing.Point(140, 50)
        Me.tb_swF.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_swF.Name = "tb_swF"
        Me.tb_swF.Size = New System.Drawing.Size(61, 20)
        Me.tb_swF.TabIndex = 17
        Me.tb_swF.Tag = "Schritt 10.3: Teilung Stegelement"
        Me.tb_swF.Text = "150"
        '
        'tb_dwF
        '
        Me.tb_dwF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_dwF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_dwF.ForeColor = System.Drawing.Color.Black
        Me.tb_dwF.Location = New System.Drawing.Point(140, 20)
        Me.tb_dwF.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_dwF.Name = "tb_dwF"
        Me.tb_dwF.Size = New System.Drawing.Size(61, 20)
        Me.tb_dwF.TabIndex = 16
        Me.tb_dwF.Tag = "Schritt 10.3: ø Stegelement"
        Me.tb_dwF.Text = "12"
        '
        'lbl_BewehrungRandF
        '
        Me.lbl_BewehrungRandF.Controls.Add(Me.lbl_nrF)
        Me.lbl_BewehrungRandF.Controls.Add(Me.tb_srF)
        Me.lbl_BewehrungRandF.Controls.Add(Me.tb_drF)
        Me.lbl_BewehrungRandF.Controls.Add(Me.lbl_BewehrungsgehaltRF)
        Me.lbl_BewehrungRandF.Controls.Add(Me.tb_nrF)
        Me.lbl_BewehrungRandF.Controls.Add(Me.lbl_dfF)
        Me.lbl_BewehrungRandF.Controls.Add(Me.lbl_srF)
        Me.lbl_BewehrungRandF.Location = New System.Drawing.Point(7, 19)
        Me.lbl_BewehrungRandF.Name = "lbl_BewehrungRandF"
        Me.lbl_BewehrungRandF.Size = New System.Drawing.Size(334, 108)
        Me.lbl_BewehrungRandF.TabIndex = 78
        Me.lbl_BewehrungRandF.TabStop = False
        Me.lbl_BewehrungRandF.Text = "Bewehrung Randelement"
        '
        'lbl_nrF
        '
        Me.lbl_nrF.ForeColor = System.Drawing.Color.Black
        Me.lbl_nrF.Location = New System.Drawing.Point(9, 21)
        Me.lbl_nrF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_nrF.Name = "lbl_nrF"
        Me.lbl_nrF.Size = New System.Drawing.Size(125, 16)
        Me.lbl_nrF.TabIndex = 55
        Me.lbl_nrF.Text = "Stückzahl"
        Me.lbl_nrF.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_srF
        '
        Me.tb_srF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_srF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_srF.ForeColor = System.Drawing.Color.Black
        Me.tb_srF.Location = New System.Drawing.Point(139, 79)
        Me.tb_srF.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_srF.Name = "tb_srF"
        Me.tb_srF.Size = New System.Drawing.Size(61, 20)
        Me.tb_srF.TabIndex = 15
        Me.tb_srF.Tag = "Schritt 10.3: Teilung Randelement"
        Me.tb_srF.Text = "150"
        '
        'tb_drF
        '
        Me.tb_drF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_drF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_drF.ForeColor = System.Drawing.Color.Black
        Me.tb_drF.Location = New System.Drawing.Point(139, 49)
        Me.tb_drF.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_drF.Name = "tb_drF"
        Me.tb_drF.Size = New System.Drawing.Size(61, 20)
        Me.tb_drF.TabIndex = 14
        Me.tb_drF.Tag = "Schritt 10.3: ø Randelement"
        Me.tb_drF.Text = "18"
        '
        'lbl_BewehrungsgehaltRF
        '
        Me.lbl_BewehrungsgehaltRF.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbl_BewehrungsgehaltRF.ForeColor = System.Drawing.Color.Black
        Me.lbl_BewehrungsgehaltRF.Location = New System.Drawing.Point(210, 18)
        Me.lbl_BewehrungsgehaltRF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_BewehrungsgehaltRF.Name = "lbl_BewehrungsgehaltRF"
        Me.lbl_BewehrungsgehaltRF.Size = New System.Drawing.Size(121, 87)
        Me.lbl_BewehrungsgehaltRF.TabIndex = 67
        Me.lbl_BewehrungsgehaltRF.Text = "Bewehrungsgehalt"
        Me.lbl_BewehrungsgehaltRF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb_nrF
        '
        Me.tb_nrF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_nrF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_nrF.ForeColor = System.Drawing.Color.Black
        Me.tb_nrF.Location = New System.Drawing.Point(139, 19)
        Me.tb_nrF.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_nrF.Name = "tb_nrF"
        Me.tb_nrF.Size = New System.Drawing.Size(61, 20)
        Me.tb_nrF.TabIndex = 13
        Me.tb_nrF.Tag = "Schritt 10.3: Stückzahl Randelement"
        Me.tb_nrF.Text = "5"
        '
        'lbl_dfF
        '
        Me.lbl_dfF.ForeColor = System.Drawing.Color.Black
        Me.lbl_dfF.Location = New System.Drawing.Point(9, 51)
        Me.lbl_dfF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_dfF.Name = "lbl_dfF"
        Me.lbl_dfF.Size = New System.Drawing.Size(125, 16)
        Me.lbl_dfF.TabIndex = 56
        Me.lbl_dfF.Text = "ø [mm]"
        Me.lbl_dfF.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_srF
        '
        Me.lbl_srF.ForeColor = System.Drawing.Color.Black
        Me.lbl_srF.Location = New System.Drawing.Point(8, 81)
        Me.lbl_srF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_srF.Name = "lbl_srF"
        Me.lbl_srF.Size = New System.Drawing.Size(125, 16)
        Me.lbl_srF.TabIndex = 57
        Me.lbl_srF.Text = "Teilung [mm]"
        Me.lbl_srF.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_BewehrungsgehaltTF
        '
        Me.lbl_BewehrungsgehaltTF.AutoSize = True
        Me.lbl_BewehrungsgehaltTF.ForeColor = System.Drawing.Color.Black
        Me.lbl_BewehrungsgehaltTF.Location = New System.Drawing.Point(269, 130)
        Me.lbl_BewehrungsgehaltTF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_BewehrungsgehaltTF.Name = "lbl_BewehrungsgehaltTF"
        Me.lbl_BewehrungsgehaltTF.Size = New System.Drawing.Size(147, 14)
        Me.lbl_BewehrungsgehaltTF.TabIndex = 73
        Me.lbl_BewehrungsgehaltTF.Text = "Totaler Bewehrungsgehalt"
        '
        'lbl_xF
        '
        Me.lbl_xF.AutoSize = True
        Me.lbl_xF.ForeColor = System.Drawing.Color.Black
        Me.lbl_xF.Location = New System.Drawing.Point(696, 33)
        Me.lbl_xF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xF.Name = "lbl_xF"
        Me.lbl_xF.Size = New System.Drawing.Size(13, 14)
        Me.lbl_xF.TabIndex = 69
        Me.lbl_xF.Text = "x"
        '
        'lbl_MrdF
        '
        Me.lbl_MrdF.AutoSize = True
        Me.lbl_MrdF.ForeColor = System.Drawing.Color.Black
        Me.lbl_MrdF.Location = New System.Drawing.Point(696, 68)
        Me.lbl_MrdF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_MrdF.Name = "lbl_MrdF"
        Me.lbl_MrdF.Size = New System.Drawing.Size(28, 14)
        Me.lbl_MrdF.TabIndex = 70
        Me.lbl_MrdF.Text = "Mrd"
        '
        'gbFSchub
        '
        Me.gbFSchub.Controls.Add(Me.nud_alphaf)
        Me.gbFSchub.Controls.Add(Me.lbl_VrdcF)
        Me.gbFSchub.Controls.Add(Me.lbl_VrdsF)
        Me.gbFSchub.Controls.Add(Me.lbl_alphaF)
        Me.gbFSchub.Controls.Add(Me.lbl_df)
        Me.gbFSchub.Controls.Add(Me.lbl_sf)
        Me.gbFSchub.Controls.Add(Me.tb_df)
        Me.gbFSchub.Controls.Add(Me.tb_sf)
        Me.gbFSchub.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbFSchub.ForeColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gbFSchub.Location = New System.Drawing.Point(436, 70)
        Me.gbFSchub.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbFSchub.Name = "gbFSchub"
        Me.gbFSchub.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbFSchub.Size = New System.Drawing.Size(258, 162)
        Me.gbFSchub.TabIndex = 82
        Me.gbFSchub.TabStop = False
        Me.gbFSchub.Text = "Schritt 10.2: Schubbemessung"
        '
        'nud_alphaf
        '
        Me.nud_alphaf.DecimalPlaces = 1
        Me.nud_alphaf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_alphaf.ForeColor = System.Drawing.Color.Black
        Me.nud_alphaf.Location = New System.Drawing.Point(138, 26)
        Me.nud_alphaf.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.nud_alphaf.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.nud_alphaf.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nud_alphaf.Name = "nud_alphaf"
        Me.nud_alphaf.Size = New System.Drawing.Size(62, 20)
        Me.nud_alphaf.TabIndex = 10
        Me.nud_alphaf.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'lbl_VrdcF
        '
        Me.lbl_VrdcF.AutoSize = True
        Me.lbl_VrdcF.ForeColor = System.Drawing.Color.Black
        Me.lbl_VrdcF.Location = New System.Drawing.Point(149, 138)
        Me.lbl_VrdcF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_VrdcF.Name = "lbl_VrdcF"
        Me.lbl_VrdcF.Size = New System.Drawing.Size(37, 14)
        Me.lbl_VrdcF.TabIndex = 46
        Me.lbl_VrdcF.Text = "VRd,c"
        '
        'lbl_VrdsF
        '
        Me.lbl_VrdsF.AutoSize = True
        Me.lbl_VrdsF.ForeColor = System.Drawing.Color.Black
        Me.lbl_VrdsF.Location = New System.Drawing.Point(12, 138)
        Me.lbl_VrdsF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_VrdsF.Name = "lbl_VrdsF"
        Me.lbl_VrdsF.Size = New System.Drawing.Size(37, 14)
        Me.lbl_VrdsF.TabIndex = 45
        Me.lbl_VrdsF.Text = "VRd,s"
        '
        'lbl_alphaF
        '
        Me.lbl_alphaF.ForeColor = System.Drawing.Color.Black
        Me.lbl_alphaF.Location = New System.Drawing.Point(8, 28)
        Me.lbl_alphaF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_alphaF.Name = "lbl_alphaF"
        Me.lbl_alphaF.Size = New System.Drawing.Size(89, 16)
        Me.lbl_alphaF.TabIndex = 39
        Me.lbl_alphaF.Text = "α [º]"
        Me.lbl_alphaF.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_df
        '
        Me.lbl_df.ForeColor = System.Drawing.Color.Black
        Me.lbl_df.Location = New System.Drawing.Point(8, 58)
        Me.lbl_df.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_df.Name = "lbl_df"
        Me.lbl_df.Size = New System.Drawing.Size(93, 16)
        Me.lbl_df.TabIndex = 40
        Me.lbl_df.Text = "ø [mm]"
        Me.lbl_df.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_sf
        '
        Me.lbl_sf.ForeColor = System.Drawing.Color.Black
        Me.lbl_sf.Location = New System.Drawing.Point(7, 88)
        Me.lbl_sf.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sf.Name = "lbl_sf"
        Me.lbl_sf.Size = New System.Drawing.Size(93, 16)
        Me.lbl_sf.TabIndex = 41
        Me.lbl_sf.Text = "Teilung [mm]"
        Me.lbl_sf.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_df
        '
        Me.tb_df.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_df.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_df.ForeColor = System.Drawing.Color.Black
        Me.tb_df.Location = New System.Drawing.Point(138, 56)
        Me.tb_df.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_df.Name = "tb_df"
        Me.tb_df.Size = New System.Drawing.Size(61, 20)
        Me.tb_df.TabIndex = 11
        Me.tb_df.Tag = "Schritt 10.2: ø "
        Me.tb_df.Text = "20"
        '
        'tb_sf
        '
        Me.tb_sf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_sf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_sf.ForeColor = System.Drawing.Color.Black
        Me.tb_sf.Location = New System.Drawing.Point(138, 86)
        Me.tb_sf.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_sf.Name = "tb_sf"
        Me.tb_sf.Size = New System.Drawing.Size(61, 20)
        Me.tb_sf.TabIndex = 12
        Me.tb_sf.Tag = "Schritt 10.2: Teilung"
        Me.tb_sf.Text = "100"
        '
        'gbFSchnitt
        '
        Me.gbFSchnitt.Controls.Add(Me.lbl_VUG)
        Me.gbFSchnitt.Controls.Add(Me.lbl_Mu)
        Me.gbFSchnitt.Controls.Add(Me.lbl_Mo)
        Me.gbFSchnitt.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbFSchnitt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gbFSchnitt.Location = New System.Drawing.Point(705, 70)
        Me.gbFSchnitt.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbFSchnitt.Name = "gbFSchnitt"
        Me.gbFSchnitt.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbFSchnitt.Size = New System.Drawing.Size(168, 162)
        Me.gbFSchnitt.TabIndex = 80
        Me.gbFSchnitt.TabStop = False
        Me.gbFSchnitt.Text = "Schritt 10.1: Schnittkräfte"
        '
        'lbl_VUG
        '
        Me.lbl_VUG.AutoSize = True
        Me.lbl_VUG.ForeColor = System.Drawing.Color.Black
        Me.lbl_VUG.Location = New System.Drawing.Point(7, 89)
        Me.lbl_VUG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_VUG.Name = "lbl_VUG"
        Me.lbl_VUG.Size = New System.Drawing.Size(34, 14)
        Me.lbl_VUG.TabIndex = 2
        Me.lbl_VUG.Text = "V UG"
        '
        'lbl_Mu
        '
        Me.lbl_Mu.AutoSize = True
        Me.lbl_Mu.ForeColor = System.Drawing.Color.Black
        Me.lbl_Mu.Location = New System.Drawing.Point(7, 59)
        Me.lbl_Mu.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Mu.Name = "lbl_Mu"
        Me.lbl_Mu.Size = New System.Drawing.Size(59, 14)
        Me.lbl_Mu.TabIndex = 1
        Me.lbl_Mu.Text = "M (unten)"
        '
        'lbl_Mo
        '
        Me.lbl_Mo.AutoSize = True
        Me.lbl_Mo.ForeColor = System.Drawing.Color.Black
        Me.lbl_Mo.Location = New System.Drawing.Point(7, 29)
        Me.lbl_Mo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Mo.Name = "lbl_Mo"
        Me.lbl_Mo.Size = New System.Drawing.Size(55, 14)
        Me.lbl_Mo.TabIndex = 0
        Me.lbl_Mo.Text = "M (oben)"
        '
        'gbParameterF
        '
        Me.gbParameterF.Controls.Add(Me.tb_einsp)
        Me.gbParameterF.Controls.Add(Me.lbl_einsp)
        Me.gbParameterF.Controls.Add(Me.tb_hUG)
        Me.gbParameterF.Controls.Add(Me.tb_lwUG)
        Me.gbParameterF.Controls.Add(Me.lbl_UG)
        Me.gbParameterF.Controls.Add(Me.lbl_hUG)
        Me.gbParameterF.Controls.Add(Me.tb_bwUG)
        Me.gbParameterF.Controls.Add(Me.lbl_bwUG)
        Me.gbParameterF.Controls.Add(Me.tb_VdEG)
        Me.gbParameterF.Controls.Add(Me.tb_NdUG)
        Me.gbParameterF.Controls.Add(Me.tb_MdEG)
        Me.gbParameterF.Controls.Add(Me.lbl_NdUG)
        Me.gbParameterF.Controls.Add(Me.lblVdEG)
        Me.gbParameterF.Controls.Add(Me.lblMdEG)
        Me.gbParameterF.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gbParameterF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gbParameterF.Location = New System.Drawing.Point(9, 70)
        Me.gbParameterF.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbParameterF.Name = "gbParameterF"
        Me.gbParameterF.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbParameterF.Size = New System.Drawing.Size(420, 162)
        Me.gbParameterF.TabIndex = 79
        Me.gbParameterF.TabStop = False
        Me.gbParameterF.Text = "Parameter"
        '
        'tb_einsp
        '
        Me.tb_einsp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_einsp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_einsp.ForeColor = System.Drawing.Color.Black
        Me.tb_einsp.Location = New System.Drawing.Point(315, 113)
        Me.tb_einsp.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_einsp.Name = "tb_einsp"
        Me.tb_einsp.Size = New System.Drawing.Size(93, 20)
        Me.tb_einsp.TabIndex = 9
        Me.tb_einsp.Tag = "Wand Einspannung"
        '
        'lbl_einsp
        '
        Me.lbl_einsp.ForeColor = System.Drawing.Color.Black
        Me.lbl_einsp.Location = New System.Drawing.Point(201, 113)
        Me.lbl_einsp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_einsp.Name = "lbl_einsp"
        Me.lbl_einsp.Size = New System.Drawing.Size(107, 39)
        Me.lbl_einsp.TabIndex = 24
        Me.lbl_einsp.Text = "Wand Einspannung"
        Me.lbl_einsp.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_hUG
        '
        Me.tb_hUG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_hUG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_hUG.ForeColor = System.Drawing.Color.Black
        Me.tb_hUG.Location = New System.Drawing.Point(104, 57)
        Me.tb_hUG.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_hUG.Name = "tb_hUG"
        Me.tb_hUG.Size = New System.Drawing.Size(93, 20)
        Me.tb_hUG.TabIndex = 4
        Me.tb_hUG.Tag = "h UG"
        '
        'tb_lwUG
        '
        Me.tb_lwUG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_lwUG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_lwUG.ForeColor = System.Drawing.Color.Black
        Me.tb_lwUG.Location = New System.Drawing.Point(104, 27)
        Me.tb_lwUG.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_lwUG.Name = "tb_lwUG"
        Me.tb_lwUG.Size = New System.Drawing.Size(93, 20)
        Me.tb_lwUG.TabIndex = 3
        Me.tb_lwUG.Tag = "lw UG"
        '
        'lbl_UG
        '
        Me.lbl_UG.ForeColor = System.Drawing.Color.Black
        Me.lbl_UG.Location = New System.Drawing.Point(4, 29)
        Me.lbl_UG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_UG.Name = "lbl_UG"
        Me.lbl_UG.Size = New System.Drawing.Size(93, 16)
        Me.lbl_UG.TabIndex = 15
        Me.lbl_UG.Text = "lw UG [m]"
        Me.lbl_UG.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_hUG
        '
        Me.lbl_hUG.ForeColor = System.Drawing.Color.Black
        Me.lbl_hUG.Location = New System.Drawing.Point(4, 59)
        Me.lbl_hUG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_hUG.Name = "lbl_hUG"
        Me.lbl_hUG.Size = New System.Drawing.Size(93, 16)
        Me.lbl_hUG.TabIndex = 16
        Me.lbl_hUG.Text = "h UG [m]"
        Me.lbl_hUG.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_bwUG
        '
        Me.tb_bwUG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_bwUG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_bwUG.ForeColor = System.Drawing.Color.Black
        Me.tb_bwUG.Location = New System.Drawing.Point(104, 87)
        Me.tb_bwUG.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_bwUG.Name = "tb_bwUG"
        Me.tb_bwUG.Size = New System.Drawing.Size(93, 20)
        Me.tb_bwUG.TabIndex = 5
        Me.tb_bwUG.Tag = "bw UG"
        '
        'lbl_bwUG
        '
        Me.lbl_bwUG.ForeColor = System.Drawing.Color.Black
        Me.lbl_bwUG.Location = New System.Drawing.Point(4, 89)
        Me.lbl_bwUG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_bwUG.Name = "lbl_bwUG"
        Me.lbl_bwUG.Size = New System.Drawing.Size(93, 16)
        Me.lbl_bwUG.TabIndex = 18
        Me.lbl_bwUG.Text = "bw UG [m]"
        Me.lbl_bwUG.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_VdEG
        '
        Me.tb_VdEG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_VdEG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_VdEG.ForeColor = System.Drawing.Color.Black
        Me.tb_VdEG.Location = New System.Drawing.Point(315, 57)
        Me.tb_VdEG.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_VdEG.Name = "tb_VdEG"
        Me.tb_VdEG.Size = New System.Drawing.Size(93, 20)
        Me.tb_VdEG.TabIndex = 7
        Me.tb_VdEG.Tag = "Vd UG"
        '
        'tb_NdUG
        '
        Me.tb_NdUG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_NdUG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_NdUG.ForeColor = System.Drawing.Color.Black
        Me.tb_NdUG.Location = New System.Drawing.Point(315, 27)
        Me.tb_NdUG.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_NdUG.Name = "tb_NdUG"
        Me.tb_NdUG.Size = New System.Drawing.Size(93, 20)
        Me.tb_NdUG.TabIndex = 6
        Me.tb_NdUG.Tag = "Nd UG"
        '
        'tb_MdEG
        '
        Me.tb_MdEG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_MdEG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_MdEG.ForeColor = System.Drawing.Color.Black
        Me.tb_MdEG.Location = New System.Drawing.Point(315, 87)
        Me.tb_MdEG.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_MdEG.Name = "tb_MdEG"
        Me.tb_MdEG.Size = New System.Drawing.Size(93, 20)
        Me.tb_MdEG.TabIndex = 8
        Me.tb_MdEG.Tag = "Md EG"
        '
        'lbl_NdUG
        '
        Me.lbl_NdUG.ForeColor = System.Drawing.Color.Black
        Me.lbl_NdUG.Location = New System.Drawing.Point(216, 29)
        Me.lbl_NdUG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_NdUG.Name = "lbl_NdUG"
        Me.lbl_NdUG.Size = New System.Drawing.Size(92, 16)
        Me.lbl_NdUG.TabIndex = 20
        Me.lbl_NdUG.Text = "Nd UG [kN]"
        Me.lbl_NdUG.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblVdEG
        '
        Me.lblVdEG.ForeColor = System.Drawing.Color.Black
        Me.lblVdEG.Location = New System.Drawing.Point(216, 59)
        Me.lblVdEG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVdEG.Name = "lblVdEG"
        Me.lblVdEG.Size = New System.Drawing.Size(92, 16)
        Me.lblVdEG.TabIndex = 21
        Me.lblVdEG.Text = "Vd EG [kN]"
        Me.lblVdEG.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMdEG
        '
        Me.lblMdEG.ForeColor = System.Drawing.Color.Black
        Me.lblMdEG.Location = New System.Drawing.Point(216, 89)
        Me.lblMdEG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMdEG.Name = "lblMdEG"
        Me.lblMdEG.Size = New System.Drawing.Size(92, 16)
        Me.lblMdEG.TabIndex = 22
        Me.lblMdEG.Text = "Md EG [kNm]"
        Me.lblMdEG.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlSchritt10
        '
        Me.pnlSchritt10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSchritt10.Controls.Add(Me.btnSchritt10)
        Me.pnlSchritt10.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSchritt10.ForeColor = System.Drawing.Color.Silver
        Me.pnlSchritt10.Location = New System.Drawing.Point(0, 1372)
        Me.pnlSchritt10.Name = "pnlSchritt10"
        Me.pnlSchritt10.Size = New System.Drawing.Size(883, 51)
        Me.pnlSchritt10.TabIndex = 131
        '
        'btnSchritt10
        '
        Me.btnSchritt10.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSchritt10.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSchritt10.FlatAppearance.BorderSize = 0
        Me.btnSchritt10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSchritt10.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSchritt10.ForeColor = System.Drawing.Color.Red
        Me.btnSchritt10.Location = New System.Drawing.Point(0, 0)
        Me.btnSchritt10.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSchritt10.Name = "btnSchritt10"
        Me.btnSchritt10.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSchritt10.Size = New System.Drawing.Size(843, 49)
        Me.btnSchritt10.TabIndex = 6
        Me.btnSchritt10.Text = "Schritt 10:"
        Me.btnSchritt10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSchritt10.UseVisualStyleBackColor = True
        '
        'gb_789
        '
        Me.gb_789.Controls.Add(Me.dgElastisch)
        Me.gb_789.Dock = System.Windows.Forms.DockStyle.Top
        Me.gb_789.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gb_789.ForeColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gb_789.Location = New System.Drawing.Point(0, 1127)
        Me.gb_789.Name = "gb_789"
        Me.gb_789.Size = New System.Drawing.Size(883, 245)
        Me.gb_789.TabIndex = 130
        Me.gb_789.TabStop = False
        Me.gb_789.Visible = False
        '
        'dgElastisch
        '
        Me.dgElastisch.AllowUserToAddRows = False
        Me.dgElastisch.AllowUserToDeleteRows = False
        Me.dgElastisch.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgElastisch.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.dgElastisch.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        Me.dgElastisch.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Roboto", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElastisch.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgElastisch.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElastisch.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clGeschoss, Me.clZ, Me.clMd, Me.clNd, Me.clVd, Me.clWRand, Me.clAnzRand, Me.clDRand, Me.clSRand, Me.clWInnen, Me.clDinnen, Me.clSInnen, Me.clx, Me.clMplusd, Me.clMrd, Me.clDQBew, Me.clSQBew, Me.clDIag, Me.clVplusd, Me.clVrds, Me.clVrdc, Me.clDBBew, Me.clSBBew, Me.clSecID1, Me.clSecID2, Me.clID})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Roboto", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(91, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgElastisch.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgElastisch.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgElastisch.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgElastisch.Location = New System.Drawing.Point(3, 18)
        Me.dgElastisch.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.dgElastisch.Name = "dgElastisch"
        Me.dgElastisch.RowHeadersWidth = 10
        Me.dgElastisch.Size = New System.Drawing.Size(877, 221)
        Me.dgElastisch.TabIndex = 35
        Me.dgElastisch.Tag = "DG"
        '
        'clGeschoss
        '
        Me.clGeschoss.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me.clGeschoss.DefaultCellStyle = DataGridViewCellStyle3
        Me.clGeschoss.HeaderText = "Geschoss"
        Me.clGeschoss.MinimumWidth = 50
        Me.clGeschoss.Name = "clGeschoss"
        Me.clGeschoss.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clGeschoss.Width = 60
        '
        'clZ
        '
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.clZ.DefaultCellStyle = DataGridViewCellStyle4
        Me.clZ.HeaderText = "z [m]"
        Me.clZ.Name = "clZ"
        Me.clZ.ReadOnly = True
        Me.clZ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.clZ.ToolTipText = "Oberkannte ab Einpannhorizont"
        Me.clZ.Width = 50
        '
        'clMd
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.clMd.DefaultCellStyle = DataGridViewCellStyle5
        Me.clMd.HeaderText = "Md [kNm]"
        Me.clMd.Name = "clMd"
        Me.clMd.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clMd.Width = 50
        '
        'clNd
        '
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.clNd.DefaultCellStyle = DataGridViewCellStyle6
        Me.clNd.HeaderText = "Nd [kN]"
        Me.clNd.Name = "clNd"
        Me.clNd.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clNd.Width = 50
        '
        'clVd
        '
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.clVd.DefaultCellStyle = DataGridViewCellStyle7
        Me.clVd.HeaderText = "Vd [kN]"
        Me.clVd.Name = "clVd"
        Me.clVd.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clVd.Width = 50
        '
        'clWRand
        '
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.clWRand.DefaultCellStyle = DataGridViewCellStyle8
        Me.clWRand.HeaderText = "Wandstärke Rand [m]"
        Me.clWRand.MinimumWidth = 70
        Me.clWRand.Name = "clWRand"
        Me.clWRand.Width = 80
        '
        'clAnzRand
        '
        Me.clAnzRand.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle9.Format = "N0"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.clAnzRand.DefaultCellStyle = DataGridViewCellStyle9
        Me.clAnzRand.HeaderText = "Anzahl Rand"
        Me.clAnzRand.MinimumWidth = 55
        Me.clAnzRand.Name = "clAnzRand"
        '
        'clDRand
        '
        Me.clDRand.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle10.Format = "N0"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.clDRand.DefaultCellStyle = DataGridViewCellStyle10
        Me.clDRand.HeaderText = "ø [mm] Rand"
        Me.clDRand.MinimumWidth = 40
        Me.clDRand.Name = "clDRand"
        Me.clDRand.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clSRand
        '
        Me.clSRand.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle11.Format = "N0"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.clSRand.DefaultCellStyle = DataGridViewCellStyle11
        Me.clSRand.HeaderText = "s [mm] Rand"
        Me.clSRand.MinimumWidth = 40
        Me.clSRand.Name = "clSRand"
        '
        'clWInnen
        '
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.clWInnen.DefaultCellStyle = DataGridViewCellStyle12
        Me.clWInnen.HeaderText = "Wandstärke Innen [m]"
        Me.clWInnen.MinimumWidth = 70
        Me.clWInnen.Name = "clWInnen"
        Me.clWInnen.Width = 80
        '
        'clDinnen
        '
        Me.clDinnen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle13.Format = "N0"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.clDinnen.DefaultCellStyle = DataGridViewCellStyle13
        Me.clDinnen.HeaderText = "ø [mm] Innen"
        Me.clDinnen.MinimumWidth = 40
        Me.clDinnen.Name = "clDinnen"
        Me.clDinnen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clSInnen
        '
        Me.clSInnen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle14.Format = "N0"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.clSInnen.DefaultCellStyle = DataGridViewCellStyle14
        Me.clSInnen.HeaderText = "s [mm] Innen"
        Me.clSInnen.MinimumWidth = 40
        Me.clSInnen.Name = "clSInnen"
        '
        'clx
        '
        DataGridViewCellStyle15.Format = "N3"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.clx.DefaultCellStyle = DataGridViewCellStyle15
        Me.clx.FillWeight = 60.6936!
        Me.clx.HeaderText = "Druckzone x [m]"
        Me.clx.Name = "clx"
        Me.clx.ReadOnly = True
        Me.clx.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clx.Width = 70
        '
        'clMplusd
        '
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.clMplusd.DefaultCellStyle = DataGridViewCellStyle16
        Me.clMplusd.HeaderText = "M+d,el [kNm]"
        Me.clMplusd.Name = "clMplusd"
        Me.clMplusd.ReadOnly = True
        Me.clMplusd.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clMplusd.Width = 55
        '
        'clMrd
        '
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.clMrd.DefaultCellStyle = DataGridViewCellStyle17
        Me.clMrd.HeaderText = "MRd [kNm]"
        Me.clMrd.Name = "clMrd"
        Me.clMrd.ReadOnly = True
        Me.clMrd.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clMrd.Width = 50
        '
        'clDQBew
        '
        Me.clDQBew.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle18.Format = "N0"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.clDQBew.DefaultCellStyle = DataGridViewCellStyle18
        Me.clDQBew.HeaderText = "ø [mm] Quer"
        Me.clDQBew.MinimumWidth = 40
        Me.clDQBew.Name = "clDQBew"
        '
        'clSQBew
        '
        Me.clSQBew.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle19.Format = "N0"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.clSQBew.DefaultCellStyle = DataGridViewCellStyle19
        Me.clSQBew.HeaderText = "s [mm] Quer"
        Me.clSQBew.MinimumWidth = 40
        Me.clSQBew.Name = "clSQBew"
        '
        'clDIag
        '
        Me.clDIag.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle20.Format = "N0"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.clDIag.DefaultCellStyle = DataGridViewCellStyle20
        Me.clDIag.HeaderText = "α [º]"
        Me.clDIag.MinimumWidth = 30
        Me.clDIag.Name = "clDIag"
        '
        'clVplusd
        '
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.clVplusd.DefaultCellStyle = DataGridViewCellStyle21
        Me.clVplusd.FillWeight = 60.6936!
        Me.clVplusd.HeaderText = "V+d,el [kN]"
        Me.clVplusd.Name = "clVplusd"
        Me.clVplusd.ReadOnly = True
        Me.clVplusd.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clVplusd.Width = 50
        '
        'clVrds
        '
        DataGridViewCellStyle22.Format = "N0"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.clVrds.DefaultCellStyle = DataGridViewCellStyle22
        Me.clVrds.HeaderText = "VRd,s [kN]"
        Me.clVrds.Name = "clVrds"
        Me.clVrds.ReadOnly = True
        Me.clVrds.Width = 50
        '
        'clVrdc
        '
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.clVrdc.DefaultCellStyle = DataGridViewCellStyle23
        Me.clVrdc.HeaderText = "VRd,c [kN]"
        Me.clVrdc.Name = "clVrdc"
        Me.clVrdc.ReadOnly = True
        Me.clVrdc.Width = 50
        '
        'clDBBew
        '
        Me.clDBBew.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle24.Format = "N0"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.clDBBew.DefaultCellStyle = DataGridViewCellStyle24
        Me.clDBBew.HeaderText = "ø [mm] Bügel"
        Me.clDBBew.MinimumWidth = 40
        Me.clDBBew.Name = "clDBBew"
        '
        'clSBBew
        '
        Me.clSBBew.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle25.Format = "N0"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.clSBBew.DefaultCellStyle = DataGridViewCellStyle25
        Me.clSBBew.HeaderText = "s [mm] Bügel"
        Me.clSBBew.MinimumWidth = 40
        Me.clSBBew.Name = "clSBBew"
        '
        'clSecID1
        '
        Me.clSecID1.HeaderText = "SecID1"
        Me.clSecID1.Name = "clSecID1"
        Me.clSecID1.ReadOnly = True
        Me.clSecID1.Visible = False
        '
        'clSecID2
        '
        Me.clSecID2.HeaderText = "SecID2"
        Me.clSecID2.Name = "clSecID2"
        Me.clSecID2.ReadOnly = True
        Me.clSecID2.Visible = False
        '
        'clID
        '
        Me.clID.HeaderText = "Domain ID"
        Me.clID.Name = "clID"
        Me.clID.ReadOnly = True
        Me.clID.Visible = False
        '
        'pnlSchritte789
        '
        Me.pnlSchritte789.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSchritte789.Controls.Add(Me.btnSchritt789)
        Me.pnlSchritte789.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSchritte789.ForeColor = System.Drawing.Color.Silver
        Me.pnlSchritte789.Location = New System.Drawing.Point(0, 1048)
        Me.pnlSchritte789.Name = "pnlSchritte789"
        Me.pnlSchritte789.Size = New System.Drawing.Size(883, 79)
        Me.pnlSchritte789.TabIndex = 129
        '
        'btnSchritt789
        '
        Me.btnSchritt789.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSchritt789.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSchritt789.FlatAppearance.BorderSize = 0
        Me.btnSchritt789.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt789.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt789.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSchritt789.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSchritt789.ForeColor = System.Drawing.Color.Red
        Me.btnSchritt789.Location = New System.Drawing.Point(0, 0)
        Me.btnSchritt789.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSchritt789.Name = "btnSchritt789"
        Me.btnSchritt789.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSchritt789.Size = New System.Drawing.Size(843, 77)
        Me.btnSchritt789.TabIndex = 6
        Me.btnSchritt789.Text = "Schritt 7:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Schritt 8:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Schritt 9:"
        Me.btnSchritt789.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSchritt789.UseVisualStyleBackColor = True
        '
        'gb_6
        '
        Me.gb_6.BackColor = System.Drawing.Color.Transparent
        Me.gb_6.Controls.Add(Me.lbl_Vrd_s)
        Me.gb_6.Controls.Add(Me.lbl_Vrd_c)
        Me.gb_6.Controls.Add(Me.tb_kc)
        Me.gb_6.Controls.Add(Me.lbl_kc)
        Me.gb_6.Controls.Add(Me.nud_diag)
        Me.gb_6.Controls.Add(Me.lbl_Vplusrd)
        Me.gb_6.Controls.Add(Me.tb_n_geschoss)
        Me.gb_6.Controls.Add(Me.lbl_n_geschoss)
        Me.gb_6.Controls.Add(Me.lbl_diag)
        Me.gb_6.Controls.Add(Me.tb_dv)
        Me.gb_6.Controls.Add(Me.lbl_dv)
        Me.gb_6.Controls.Add(Me.lbl_BewehrungsgehaltV)
        Me.gb_6.Controls.Add(Me.tb_sv)
        Me.gb_6.Controls.Add(Me.lbl_sv)
        Me.gb_6.Dock = System.Windows.Forms.DockStyle.Top
        Me.gb_6.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gb_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gb_6.Location = New System.Drawing.Point(0, 938)
        Me.gb_6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_6.Name = "gb_6"
        Me.gb_6.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_6.Size = New System.Drawing.Size(883, 110)
        Me.gb_6.TabIndex = 122
        Me.gb_6.TabStop = False
        Me.gb_6.Visible = False
        '
        'lbl_Vrd_s
        '
        Me.lbl_Vrd_s.AutoSize = True
        Me.lbl_Vrd_s.ForeColor = System.Drawing.Color.Black
        Me.lbl_Vrd_s.Location = New System.Drawing.Point(679, 16)
        Me.lbl_Vrd_s.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Vrd_s.Name = "lbl_Vrd_s"
        Me.lbl_Vrd_s.Size = New System.Drawing.Size(37, 14)
        Me.lbl_Vrd_s.TabIndex = 76
        Me.lbl_Vrd_s.Text = "VRd,s"
        '
        'lbl_Vrd_c
        '
        Me.lbl_Vrd_c.AutoSize = True
        Me.lbl_Vrd_c.ForeColor = System.Drawing.Color.Black
        Me.lbl_Vrd_c.Location = New System.Drawing.Point(679, 43)
        Me.lbl_Vrd_c.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Vrd_c.Name = "lbl_Vrd_c"
        Me.lbl_Vrd_c.Size = New System.Drawing.Size(37, 14)
        Me.lbl_Vrd_c.TabIndex = 75
        Me.lbl_Vrd_c.Text = "VRd,c"
        '
        'tb_kc
        '
        Me.tb_kc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_kc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_kc.ForeColor = System.Drawing.Color.Black
        Me.tb_kc.Location = New System.Drawing.Point(538, 46)
        Me.tb_kc.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_kc.Name = "tb_kc"
        Me.tb_kc.Size = New System.Drawing.Size(61, 20)
        Me.tb_kc.TabIndex = 28
        Me.tb_kc.Tag = "Schritt 6: kc"
        '
        'lbl_kc
        '
        Me.lbl_kc.ForeColor = System.Drawing.Color.Black
        Me.lbl_kc.Location = New System.Drawing.Point(507, 48)
        Me.lbl_kc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_kc.Name = "lbl_kc"
        Me.lbl_kc.Size = New System.Drawing.Size(23, 16)
        Me.lbl_kc.TabIndex = 73
        Me.lbl_kc.Text = "kc"
        Me.lbl_kc.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nud_diag
        '
        Me.nud_diag.DecimalPlaces = 1
        Me.nud_diag.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_diag.Location = New System.Drawing.Point(537, 14)
        Me.nud_diag.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.nud_diag.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.nud_diag.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nud_diag.Name = "nud_diag"
        Me.nud_diag.Size = New System.Drawing.Size(62, 20)
        Me.nud_diag.TabIndex = 27
        Me.nud_diag.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'lbl_Vplusrd
        '
        Me.lbl_Vplusrd.AutoSize = True
        Me.lbl_Vplusrd.ForeColor = System.Drawing.Color.Black
        Me.lbl_Vplusrd.Location = New System.Drawing.Point(679, 70)
        Me.lbl_Vplusrd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Vplusrd.Name = "lbl_Vplusrd"
        Me.lbl_Vplusrd.Size = New System.Drawing.Size(29, 14)
        Me.lbl_Vplusrd.TabIndex = 71
        Me.lbl_Vplusrd.Text = "V+d"
        '
        'tb_n_geschoss
        '
        Me.tb_n_geschoss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_n_geschoss.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_n_geschoss.ForeColor = System.Drawing.Color.Black
        Me.tb_n_geschoss.Location = New System.Drawing.Point(161, 16)
        Me.tb_n_geschoss.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_n_geschoss.Name = "tb_n_geschoss"
        Me.tb_n_geschoss.Size = New System.Drawing.Size(61, 20)
        Me.tb_n_geschoss.TabIndex = 24
        Me.tb_n_geschoss.Tag = "Schritt 6: Anzahl Geschosse"
        '
        'lbl_n_geschoss
        '
        Me.lbl_n_geschoss.ForeColor = System.Drawing.Color.Black
        Me.lbl_n_geschoss.Location = New System.Drawing.Point(13, 18)
        Me.lbl_n_geschoss.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_n_geschoss.Name = "lbl_n_geschoss"
        Me.lbl_n_geschoss.Size = New System.Drawing.Size(141, 16)
        Me.lbl_n_geschoss.TabIndex = 62
        Me.lbl_n_geschoss.Text = "Anzahl Geschosse"
        Me.lbl_n_geschoss.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_diag
        '
        Me.lbl_diag.ForeColor = System.Drawing.Color.Black
        Me.lbl_diag.Location = New System.Drawing.Point(499, 16)
        Me.lbl_diag.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_diag.Name = "lbl_diag"
        Me.lbl_diag.Size = New System.Drawing.Size(34, 16)
        Me.lbl_diag.TabIndex = 69
        Me.lbl_diag.Text = "α [º]"
        Me.lbl_diag.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_dv
        '
        Me.tb_dv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_dv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_dv.ForeColor = System.Drawing.Color.Black
        Me.tb_dv.Location = New System.Drawing.Point(392, 14)
        Me.tb_dv.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_dv.Name = "tb_dv"
        Me.tb_dv.Size = New System.Drawing.Size(61, 20)
        Me.tb_dv.TabIndex = 25
        Me.tb_dv.Tag = "Schritt 6: ø "
        Me.tb_dv.Text = "14"
        '
        'lbl_dv
        '
        Me.lbl_dv.ForeColor = System.Drawing.Color.Black
        Me.lbl_dv.Location = New System.Drawing.Point(240, 19)
        Me.lbl_dv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_dv.Name = "lbl_dv"
        Me.lbl_dv.Size = New System.Drawing.Size(145, 16)
        Me.lbl_dv.TabIndex = 64
        Me.lbl_dv.Text = "ø [mm]"
        Me.lbl_dv.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_BewehrungsgehaltV
        '
        Me.lbl_BewehrungsgehaltV.ForeColor = System.Drawing.Color.Black
        Me.lbl_BewehrungsgehaltV.Location = New System.Drawing.Point(311, 79)
        Me.lbl_BewehrungsgehaltV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_BewehrungsgehaltV.Name = "lbl_BewehrungsgehaltV"
        Me.lbl_BewehrungsgehaltV.Size = New System.Drawing.Size(244, 18)
        Me.lbl_BewehrungsgehaltV.TabIndex = 68
        Me.lbl_BewehrungsgehaltV.Text = "Bewehrungsgehalt"
        Me.lbl_BewehrungsgehaltV.Visible = False
        '
        'tb_sv
        '
        Me.tb_sv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_sv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_sv.ForeColor = System.Drawing.Color.Black
        Me.tb_sv.Location = New System.Drawing.Point(392, 46)
        Me.tb_sv.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_sv.Name = "tb_sv"
        Me.tb_sv.Size = New System.Drawing.Size(61, 20)
        Me.tb_sv.TabIndex = 26
        Me.tb_sv.Tag = "Schritt 6: Teilung"
        Me.tb_sv.Text = "150"
        '
        'lbl_sv
        '
        Me.lbl_sv.ForeColor = System.Drawing.Color.Black
        Me.lbl_sv.Location = New System.Drawing.Point(248, 48)
        Me.lbl_sv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sv.Name = "lbl_sv"
        Me.lbl_sv.Size = New System.Drawing.Size(139, 16)
        Me.lbl_sv.TabIndex = 65
        Me.lbl_sv.Text = "Teilung [mm]"
        Me.lbl_sv.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlSchritt6
        '
        Me.pnlSchritt6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSchritt6.Controls.Add(Me.btnSchritt6)
        Me.pnlSchritt6.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSchritt6.ForeColor = System.Drawing.Color.Silver
        Me.pnlSchritt6.Location = New System.Drawing.Point(0, 887)
        Me.pnlSchritt6.Name = "pnlSchritt6"
        Me.pnlSchritt6.Size = New System.Drawing.Size(883, 51)
        Me.pnlSchritt6.TabIndex = 128
        '
        'btnSchritt6
        '
        Me.btnSchritt6.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSchritt6.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSchritt6.FlatAppearance.BorderSize = 0
        Me.btnSchritt6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSchritt6.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSchritt6.ForeColor = System.Drawing.Color.Red
        Me.btnSchritt6.Location = New System.Drawing.Point(0, 0)
        Me.btnSchritt6.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSchritt6.Name = "btnSchritt6"
        Me.btnSchritt6.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSchritt6.Size = New System.Drawing.Size(843, 49)
        Me.btnSchritt6.TabIndex = 5
        Me.btnSchritt6.Text = "Schritt 6:"
        Me.btnSchritt6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSchritt6.UseVisualStyleBackColor = True
        '
        'gb_5
        '
        Me.gb_5.BackColor = System.Drawing.Color.Transparent
        Me.gb_5.Controls.Add(Me.lblwwd)
        Me.gb_5.Controls.Add(Me.lbl_dh)
        Me.gb_5.Controls.Add(Me.lbl_sh)
        Me.gb_5.Controls.Add(Me.tb_dh)
        Me.gb_5.Controls.Add(Me.tb_sh)
        Me.gb_5.Dock = System.Windows.Forms.DockStyle.Top
        Me.gb_5.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gb_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gb_5.Location = New System.Drawing.Point(0, 800)
        Me.gb_5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_5.Name = "gb_5"
        Me.gb_5.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_5.Size = New System.Drawing.Size(883, 87)
        Me.gb_5.TabIndex = 120
        Me.gb_5.TabStop = False
        Me.gb_5.Visible = False
        '
        'lblwwd
        '
        Me.lblwwd.AutoSize = True
        Me.lblwwd.ForeColor = System.Drawing.Color.Black
        Me.lblwwd.Location = New System.Drawing.Point(276, 38)
        Me.lblwwd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblwwd.Name = "lblwwd"
        Me.lblwwd.Size = New System.Drawing.Size(34, 14)
        Me.lblwwd.TabIndex = 61
        Me.lblwwd.Text = "Wwd"
        '
        'lbl_dh
        '
        Me.lbl_dh.ForeColor = System.Drawing.Color.Black
        Me.lbl_dh.Location = New System.Drawing.Point(10, 25)
        Me.lbl_dh.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_dh.Name = "lbl_dh"
        Me.lbl_dh.Size = New System.Drawing.Size(125, 16)
        Me.lbl_dh.TabIndex = 57
        Me.lbl_dh.Text = "ø [mm]"
        Me.lbl_dh.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_sh
        '
        Me.lbl_sh.ForeColor = System.Drawing.Color.Black
        Me.lbl_sh.Location = New System.Drawing.Point(9, 55)
        Me.lbl_sh.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sh.Name = "lbl_sh"
        Me.lbl_sh.Size = New System.Drawing.Size(125, 16)
        Me.lbl_sh.TabIndex = 58
        Me.lbl_sh.Text = "Teilung [mm]"
        Me.lbl_sh.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_dh
        '
        Me.tb_dh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_dh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_dh.ForeColor = System.Drawing.Color.Black
        Me.tb_dh.Location = New System.Drawing.Point(142, 23)
        Me.tb_dh.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_dh.Name = "tb_dh"
        Me.tb_dh.Size = New System.Drawing.Size(61, 20)
        Me.tb_dh.TabIndex = 22
        Me.tb_dh.Tag = "Schritt 5: ø "
        Me.tb_dh.Text = "10"
        '
        'tb_sh
        '
        Me.tb_sh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_sh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_sh.ForeColor = System.Drawing.Color.Black
        Me.tb_sh.Location = New System.Drawing.Point(142, 53)
        Me.tb_sh.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_sh.Name = "tb_sh"
        Me.tb_sh.Size = New System.Drawing.Size(61, 20)
        Me.tb_sh.TabIndex = 23
        Me.tb_sh.Tag = "Schritt 5: Teilung "
        Me.tb_sh.Text = "100"
        '
        'pnlSchritt5
        '
        Me.pnlSchritt5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSchritt5.Controls.Add(Me.btnSchritt5)
        Me.pnlSchritt5.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSchritt5.ForeColor = System.Drawing.Color.Silver
        Me.pnlSchritt5.Location = New System.Drawing.Point(0, 749)
        Me.pnlSchritt5.Name = "pnlSchritt5"
        Me.pnlSchritt5.Size = New System.Drawing.Size(883, 51)
        Me.pnlSchritt5.TabIndex = 127
        '
        'btnSchritt5
        '
        Me.btnSchritt5.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSchritt5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSchritt5.FlatAppearance.BorderSize = 0
        Me.btnSchritt5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSchritt5.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSchritt5.ForeColor = System.Drawing.Color.Red
        Me.btnSchritt5.Location = New System.Drawing.Point(0, 0)
        Me.btnSchritt5.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSchritt5.Name = "btnSchritt5"
        Me.btnSchritt5.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSchritt5.Size = New System.Drawing.Size(843, 49)
        Me.btnSchritt5.TabIndex = 5
        Me.btnSchritt5.Text = "Schritt 5:"
        Me.btnSchritt5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSchritt5.UseVisualStyleBackColor = True
        '
        'gb_4
        '
        Me.gb_4.BackColor = System.Drawing.Color.Transparent
        Me.gb_4.Controls.Add(Me.lbl_lc)
        Me.gb_4.Dock = System.Windows.Forms.DockStyle.Top
        Me.gb_4.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gb_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gb_4.Location = New System.Drawing.Point(0, 700)
        Me.gb_4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_4.Name = "gb_4"
        Me.gb_4.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_4.Size = New System.Drawing.Size(883, 49)
        Me.gb_4.TabIndex = 121
        Me.gb_4.TabStop = False
        Me.gb_4.Visible = False
        '
        'lbl_lc
        '
        Me.lbl_lc.AutoSize = True
        Me.lbl_lc.ForeColor = System.Drawing.Color.Black
        Me.lbl_lc.Location = New System.Drawing.Point(16, 23)
        Me.lbl_lc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_lc.Name = "lbl_lc"
        Me.lbl_lc.Size = New System.Drawing.Size(16, 14)
        Me.lbl_lc.TabIndex = 55
        Me.lbl_lc.Text = "lc"
        '
        'pnlSchritt4
        '
        Me.pnlSchritt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSchritt4.Controls.Add(Me.btnSchritt4)
        Me.pnlSchritt4.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSchritt4.ForeColor = System.Drawing.Color.Silver
        Me.pnlSchritt4.Location = New System.Drawing.Point(0, 649)
        Me.pnlSchritt4.Name = "pnlSchritt4"
        Me.pnlSchritt4.Size = New System.Drawing.Size(883, 51)
        Me.pnlSchritt4.TabIndex = 126
        '
        'btnSchritt4
        '
        Me.btnSchritt4.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSchritt4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSchritt4.FlatAppearance.BorderSize = 0
        Me.btnSchritt4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSchritt4.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSchritt4.ForeColor = System.Drawing.Color.Red
        Me.btnSchritt4.Location = New System.Drawing.Point(0, 0)
        Me.btnSchritt4.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSchritt4.Name = "btnSchritt4"
        Me.btnSchritt4.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSchritt4.Size = New System.Drawing.Size(843, 49)
        Me.btnSchritt4.TabIndex = 4
        Me.btnSchritt4.Text = "Schritt 4:"
        Me.btnSchritt4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSchritt4.UseVisualStyleBackColor = True
        '
        'gb_3
        '
        Me.gb_3.BackColor = System.Drawing.Color.Transparent
        Me.gb_3.Controls.Add(Me.lbl_bw_check)
        Me.gb_3.Dock = System.Windows.Forms.DockStyle.Top
        Me.gb_3.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gb_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gb_3.Location = New System.Drawing.Point(0, 605)
        Me.gb_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_3.Name = "gb_3"
        Me.gb_3.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_3.Size = New System.Drawing.Size(883, 44)
        Me.gb_3.TabIndex = 119
        Me.gb_3.TabStop = False
        Me.gb_3.Visible = False
        '
        'lbl_bw_check
        '
        Me.lbl_bw_check.AutoSize = True
        Me.lbl_bw_check.ForeColor = System.Drawing.Color.Black
        Me.lbl_bw_check.Location = New System.Drawing.Point(15, 17)
        Me.lbl_bw_check.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_bw_check.Name = "lbl_bw_check"
        Me.lbl_bw_check.Size = New System.Drawing.Size(23, 14)
        Me.lbl_bw_check.TabIndex = 56
        Me.lbl_bw_check.Text = "bw"
        '
        'pnlSchritt3
        '
        Me.pnlSchritt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSchritt3.Controls.Add(Me.btnSchritt3)
        Me.pnlSchritt3.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSchritt3.ForeColor = System.Drawing.Color.Silver
        Me.pnlSchritt3.Location = New System.Drawing.Point(0, 554)
        Me.pnlSchritt3.Name = "pnlSchritt3"
        Me.pnlSchritt3.Size = New System.Drawing.Size(883, 51)
        Me.pnlSchritt3.TabIndex = 125
        '
        'btnSchritt3
        '
        Me.btnSchritt3.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSchritt3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSchritt3.FlatAppearance.BorderSize = 0
        Me.btnSchritt3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSchritt3.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSchritt3.ForeColor = System.Drawing.Color.Red
        Me.btnSchritt3.Location = New System.Drawing.Point(0, 0)
        Me.btnSchritt3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSchritt3.Name = "btnSchritt3"
        Me.btnSchritt3.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSchritt3.Size = New System.Drawing.Size(843, 49)
        Me.btnSchritt3.TabIndex = 3
        Me.btnSchritt3.Text = "Schritt 3:"
        Me.btnSchritt3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSchritt3.UseVisualStyleBackColor = True
        '
        'gb_2
        '
        Me.gb_2.BackColor = System.Drawing.Color.Transparent
        Me.gb_2.Controls.Add(Me.lbl_BewehrungSteg)
        Me.gb_2.Controls.Add(Me.lbl_BewehrungRand)
        Me.gb_2.Controls.Add(Me.picRandBewehrung)
        Me.gb_2.Controls.Add(Me.lbl_BewehrungsgehaltT)
        Me.gb_2.Controls.Add(Me.lbl_x)
        Me.gb_2.Controls.Add(Me.lbl_Mrd)
        Me.gb_2.Controls.Add(Me.lbl_x2)
        Me.gb_2.Controls.Add(Me.lbl_Mplusrd)
        Me.gb_2.Dock = System.Windows.Forms.DockStyle.Top
        Me.gb_2.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gb_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gb_2.Location = New System.Drawing.Point(0, 383)
        Me.gb_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_2.Name = "gb_2"
        Me.gb_2.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_2.Size = New System.Drawing.Size(883, 171)
        Me.gb_2.TabIndex = 118
        Me.gb_2.TabStop = False
        Me.gb_2.Visible = False
        '
        'lbl_BewehrungSteg
        '
        Me.lbl_BewehrungSteg.Controls.Add(Me.lbl_dw)
        Me.lbl_BewehrungSteg.Controls.Add(Me.lbl_BewehrungsgehaltW)
        Me.lbl_BewehrungSteg.Controls.Add(Me.tb_sw)
        Me.lbl_BewehrungSteg.Controls.Add(Me.tb_dw)
        Me.lbl_BewehrungSteg.Controls.Add(Me.lbl_sw)
        Me.lbl_BewehrungSteg.Location = New System.Drawing.Point(352, 21)
        Me.lbl_BewehrungSteg.Name = "lbl_BewehrungSteg"
        Me.lbl_BewehrungSteg.Size = New System.Drawing.Size(310, 110)
        Me.lbl_BewehrungSteg.TabIndex = 59
        Me.lbl_BewehrungSteg.TabStop = False
        Me.lbl_BewehrungSteg.Text = "Bewehrung Stegelement"
        '
        'lbl_dw
        '
        Me.lbl_dw.ForeColor = System.Drawing.Color.Black
        Me.lbl_dw.Location = New System.Drawing.Point(7, 22)
        Me.lbl_dw.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_dw.Name = "lbl_dw"
        Me.lbl_dw.Size = New System.Drawing.Size(98, 16)
        Me.lbl_dw.TabIndex = 40
        Me.lbl_dw.Text = "ø [mm]"
        Me.lbl_dw.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_BewehrungsgehaltW
        '
        Me.lbl_BewehrungsgehaltW.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbl_BewehrungsgehaltW.ForeColor = System.Drawing.Color.Black
        Me.lbl_BewehrungsgehaltW.Location = New System.Drawing.Point(176, 18)
        Me.lbl_BewehrungsgehaltW.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_BewehrungsgehaltW.Name = "lbl_BewehrungsgehaltW"
        Me.lbl_BewehrungsgehaltW.Size = New System.Drawing.Size(131, 89)
        Me.lbl_BewehrungsgehaltW.TabIndex = 47
        Me.lbl_BewehrungsgehaltW.Text = "Bewehrungsgehalt"
        Me.lbl_BewehrungsgehaltW.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb_sw
        '
        Me.tb_sw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_sw.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_sw.ForeColor = System.Drawing.Color.Black
        Me.tb_sw.Location = New System.Drawing.Point(112, 50)
        Me.tb_sw.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_sw.Name = "tb_sw"
        Me.tb_sw.Size = New System.Drawing.Size(61, 20)
        Me.tb_sw.TabIndex = 21
        Me.tb_sw.Tag = "Schritt 2: Teilung Stegelement"
        Me.tb_sw.Text = "150"
        '
        'tb_dw
        '
        Me.tb_dw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_dw.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_dw.ForeColor = System.Drawing.Color.Black
        Me.tb_dw.Location = New System.Drawing.Point(112, 20)
        Me.tb_dw.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_dw.Name = "tb_dw"
        Me.tb_dw.Size = New System.Drawing.Size(61, 20)
        Me.tb_dw.TabIndex = 20
        Me.tb_dw.Tag = "Schritt 2: ø Stegelement"
        Me.tb_dw.Text = "12"
        '
        'lbl_sw
        '
        Me.lbl_sw.ForeColor = System.Drawing.Color.Black
        Me.lbl_sw.Location = New System.Drawing.Point(6, 52)
        Me.lbl_sw.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sw.Name = "lbl_sw"
        Me.lbl_sw.Size = New System.Drawing.Size(98, 16)
        Me.lbl_sw.TabIndex = 41
        Me.lbl_sw.Text = "Teilung [mm]"
        Me.lbl_sw.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_BewehrungRand
        '
        Me.lbl_BewehrungRand.Controls.Add(Me.lbl_nr)
        Me.lbl_BewehrungRand.Controls.Add(Me.lbl_BewehrungsgehaltR)
        Me.lbl_BewehrungRand.Controls.Add(Me.tb_sr)
        Me.lbl_BewehrungRand.Controls.Add(Me.lbl_dr)
        Me.lbl_BewehrungRand.Controls.Add(Me.tb_dr)
        Me.lbl_BewehrungRand.Controls.Add(Me.lbl_sr)
        Me.lbl_BewehrungRand.Controls.Add(Me.tb_nr)
        Me.lbl_BewehrungRand.Location = New System.Drawing.Point(10, 21)
        Me.lbl_BewehrungRand.Name = "lbl_BewehrungRand"
        Me.lbl_BewehrungRand.Size = New System.Drawing.Size(336, 110)
        Me.lbl_BewehrungRand.TabIndex = 58
        Me.lbl_BewehrungRand.TabStop = False
        Me.lbl_BewehrungRand.Text = "Bewehrung Randelement"
        '
        'lbl_nr
        '
        Me.lbl_nr.ForeColor = System.Drawing.Color.Black
        Me.lbl_nr.Location = New System.Drawing.Point(10, 24)
        Me.lbl_nr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_nr.Name = "lbl_nr"
        Me.lbl_nr.Size = New System.Drawing.Size(115, 16)
        Me.lbl_nr.TabIndex = 32
        Me.lbl_nr.Text = "Stückzahl"
        Me.lbl_nr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_BewehrungsgehaltR
        '
        Me.lbl_BewehrungsgehaltR.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbl_BewehrungsgehaltR.ForeColor = System.Drawing.Color.Black
        Me.lbl_BewehrungsgehaltR.Location = New System.Drawing.Point(195, 18)
        Me.lbl_BewehrungsgehaltR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_BewehrungsgehaltR.Name = "lbl_BewehrungsgehaltR"
        Me.lbl_BewehrungsgehaltR.Size = New System.Drawing.Size(138, 89)
        Me.lbl_BewehrungsgehaltR.TabIndex = 46
        Me.lbl_BewehrungsgehaltR.Text = "Bewehrungsgehalt"
        Me.lbl_BewehrungsgehaltR.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb_sr
        '
        Me.tb_sr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_sr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_sr.ForeColor = System.Drawing.Color.Black
        Me.tb_sr.Location = New System.Drawing.Point(132, 82)
        Me.tb_sr.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_sr.Name = "tb_sr"
        Me.tb_sr.Size = New System.Drawing.Size(61, 20)
        Me.tb_sr.TabIndex = 19
        Me.tb_sr.Tag = "Schritt 2: Teilung Randelement"
        Me.tb_sr.Text = "150"
        '
        'lbl_dr
        '
        Me.lbl_dr.ForeColor = System.Drawing.Color.Black
        Me.lbl_dr.Location = New System.Drawing.Point(10, 54)
        Me.lbl_dr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_dr.Name = "lbl_dr"
        Me.lbl_dr.Size = New System.Drawing.Size(115, 16)
        Me.lbl_dr.TabIndex = 33
        Me.lbl_dr.Text = "ø [mm]"
        Me.lbl_dr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_dr
        '
        Me.tb_dr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_dr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_dr.ForeColor = System.Drawing.Color.Black
        Me.tb_dr.Location = New System.Drawing.Point(132, 52)
        Me.tb_dr.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_dr.Name = "tb_dr"
        Me.tb_dr.Size = New System.Drawing.Size(61, 20)
        Me.tb_dr.TabIndex = 18
        Me.tb_dr.Tag = "Schritt 2: ø Randelement"
        Me.tb_dr.Text = "12"
        '
        'lbl_sr
        '
        Me.lbl_sr.ForeColor = System.Drawing.Color.Black
        Me.lbl_sr.Location = New System.Drawing.Point(10, 84)
        Me.lbl_sr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sr.Name = "lbl_sr"
        Me.lbl_sr.Size = New System.Drawing.Size(115, 16)
        Me.lbl_sr.TabIndex = 34
        Me.lbl_sr.Text = "Teilung [mm]"
        Me.lbl_sr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_nr
        '
        Me.tb_nr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_nr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_nr.ForeColor = System.Drawing.Color.Black
        Me.tb_nr.Location = New System.Drawing.Point(132, 22)
        Me.tb_nr.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_nr.Name = "tb_nr"
        Me.tb_nr.Size = New System.Drawing.Size(61, 20)
        Me.tb_nr.TabIndex = 17
        Me.tb_nr.Tag = "Schritt 2: Stückzahl Randelement"
        Me.tb_nr.Text = "8"
        '
        'picRandBewehrung
        '
        Me.picRandBewehrung.Image = Global.EVDELIX.My.Resources.Resources.Randelementbewehrung
        Me.picRandBewehrung.Location = New System.Drawing.Point(667, 21)
        Me.picRandBewehrung.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picRandBewehrung.Name = "picRandBewehrung"
        Me.picRandBewehrung.Size = New System.Drawing.Size(209, 107)
        Me.picRandBewehrung.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picRandBewehrung.TabIndex = 57
        Me.picRandBewehrung.TabStop = False
        '
        'lbl_BewehrungsgehaltT
        '
        Me.lbl_BewehrungsgehaltT.AutoSize = True
        Me.lbl_BewehrungsgehaltT.ForeColor = System.Drawing.Color.Black
        Me.lbl_BewehrungsgehaltT.Location = New System.Drawing.Point(306, 134)
        Me.lbl_BewehrungsgehaltT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_BewehrungsgehaltT.Name = "lbl_BewehrungsgehaltT"
        Me.lbl_BewehrungsgehaltT.Size = New System.Drawing.Size(147, 14)
        Me.lbl_BewehrungsgehaltT.TabIndex = 54
        Me.lbl_BewehrungsgehaltT.Text = "Totaler Bewehrungsgehalt"
        '
        'lbl_x
        '
        Me.lbl_x.AutoSize = True
        Me.lbl_x.ForeColor = System.Drawing.Color.Black
        Me.lbl_x.Location = New System.Drawing.Point(42, 207)
        Me.lbl_x.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_x.Name = "lbl_x"
        Me.lbl_x.Size = New System.Drawing.Size(13, 14)
        Me.lbl_x.TabIndex = 48
        Me.lbl_x.Text = "x"
        '
        'lbl_Mrd
        '
        Me.lbl_Mrd.AutoSize = True
        Me.lbl_Mrd.ForeColor = System.Drawing.Color.Black
        Me.lbl_Mrd.Location = New System.Drawing.Point(42, 234)
        Me.lbl_Mrd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Mrd.Name = "lbl_Mrd"
        Me.lbl_Mrd.Size = New System.Drawing.Size(28, 14)
        Me.lbl_Mrd.TabIndex = 50
        Me.lbl_Mrd.Text = "Mrd"
        '
        'lbl_x2
        '
        Me.lbl_x2.AutoSize = True
        Me.lbl_x2.ForeColor = System.Drawing.Color.Black
        Me.lbl_x2.Location = New System.Drawing.Point(217, 209)
        Me.lbl_x2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_x2.Name = "lbl_x2"
        Me.lbl_x2.Size = New System.Drawing.Size(13, 14)
        Me.lbl_x2.TabIndex = 51
        Me.lbl_x2.Text = "x"
        '
        'lbl_Mplusrd
        '
        Me.lbl_Mplusrd.AutoSize = True
        Me.lbl_Mplusrd.ForeColor = System.Drawing.Color.Black
        Me.lbl_Mplusrd.Location = New System.Drawing.Point(217, 234)
        Me.lbl_Mplusrd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Mplusrd.Name = "lbl_Mplusrd"
        Me.lbl_Mplusrd.Size = New System.Drawing.Size(35, 14)
        Me.lbl_Mplusrd.TabIndex = 53
        Me.lbl_Mplusrd.Text = "M+rd"
        '
        'pnlSchritt2
        '
        Me.pnlSchritt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSchritt2.Controls.Add(Me.btnSchritt2)
        Me.pnlSchritt2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSchritt2.ForeColor = System.Drawing.Color.Silver
        Me.pnlSchritt2.Location = New System.Drawing.Point(0, 332)
        Me.pnlSchritt2.Name = "pnlSchritt2"
        Me.pnlSchritt2.Size = New System.Drawing.Size(883, 51)
        Me.pnlSchritt2.TabIndex = 124
        '
        'btnSchritt2
        '
        Me.btnSchritt2.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSchritt2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSchritt2.FlatAppearance.BorderSize = 0
        Me.btnSchritt2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSchritt2.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSchritt2.ForeColor = System.Drawing.Color.Red
        Me.btnSchritt2.Location = New System.Drawing.Point(0, 0)
        Me.btnSchritt2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSchritt2.Name = "btnSchritt2"
        Me.btnSchritt2.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSchritt2.Size = New System.Drawing.Size(843, 49)
        Me.btnSchritt2.TabIndex = 2
        Me.btnSchritt2.Text = "Schritt 2:"
        Me.btnSchritt2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSchritt2.UseVisualStyleBackColor = True
        '
        'gb_1
        '
        Me.gb_1.BackColor = System.Drawing.Color.Transparent
        Me.gb_1.Controls.Add(Me.lblHpl)
        Me.gb_1.Controls.Add(Me.lblSchlankheit)
        Me.gb_1.Dock = System.Windows.Forms.DockStyle.Top
        Me.gb_1.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gb_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gb_1.Location = New System.Drawing.Point(0, 283)
        Me.gb_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_1.Name = "gb_1"
        Me.gb_1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_1.Size = New System.Drawing.Size(883, 49)
        Me.gb_1.TabIndex = 117
        Me.gb_1.TabStop = False
        Me.gb_1.Visible = False
        '
        'lblHpl
        '
        Me.lblHpl.AutoSize = True
        Me.lblHpl.ForeColor = System.Drawing.Color.Black
        Me.lblHpl.Location = New System.Drawing.Point(200, 22)
        Me.lblHpl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpl.Name = "lblHpl"
        Me.lblHpl.Size = New System.Drawing.Size(26, 14)
        Me.lblHpl.TabIndex = 32
        Me.lblHpl.Text = "Hpl"
        '
        'lblSchlankheit
        '
        Me.lblSchlankheit.AutoSize = True
        Me.lblSchlankheit.ForeColor = System.Drawing.Color.Black
        Me.lblSchlankheit.Location = New System.Drawing.Point(8, 22)
        Me.lblSchlankheit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSchlankheit.Name = "lblSchlankheit"
        Me.lblSchlankheit.Size = New System.Drawing.Size(70, 14)
        Me.lblSchlankheit.TabIndex = 31
        Me.lblSchlankheit.Text = "Schlankheit"
        '
        'pnlSchritt1
        '
        Me.pnlSchritt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSchritt1.Controls.Add(Me.btnSchritt1)
        Me.pnlSchritt1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSchritt1.ForeColor = System.Drawing.Color.Silver
        Me.pnlSchritt1.Location = New System.Drawing.Point(0, 232)
        Me.pnlSchritt1.Name = "pnlSchritt1"
        Me.pnlSchritt1.Size = New System.Drawing.Size(883, 51)
        Me.pnlSchritt1.TabIndex = 123
        '
        'btnSchritt1
        '
        Me.btnSchritt1.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSchritt1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSchritt1.FlatAppearance.BorderSize = 0
        Me.btnSchritt1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSchritt1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSchritt1.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSchritt1.ForeColor = System.Drawing.Color.Red
        Me.btnSchritt1.Location = New System.Drawing.Point(0, 0)
        Me.btnSchritt1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSchritt1.Name = "btnSchritt1"
        Me.btnSchritt1.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSchritt1.Size = New System.Drawing.Size(843, 49)
        Me.btnSchritt1.TabIndex = 1
        Me.btnSchritt1.Text = "Schritt 1:"
        Me.btnSchritt1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSchritt1.UseVisualStyleBackColor = True
        '
        'gb_Parameter
        '
        Me.gb_Parameter.BackColor = System.Drawing.Color.White
        Me.gb_Parameter.Controls.Add(Me.cb_LastTypeToRead)
        Me.gb_Parameter.Controls.Add(Me.cb_Lastitem)
        Me.gb_Parameter.Controls.Add(Me.cbDukti)
        Me.gb_Parameter.Controls.Add(Me.Label3)
        Me.gb_Parameter.Controls.Add(Me.lbl_dravolio)
        Me.gb_Parameter.Controls.Add(Me.cbT1)
        Me.gb_Parameter.Controls.Add(Me.tb_hs)
        Me.gb_Parameter.Controls.Add(Me.tb_lw)
        Me.gb_Parameter.Controls.Add(Me.lbl_lw)
        Me.gb_Parameter.Controls.Add(Me.lbl_hs)
        Me.gb_Parameter.Controls.Add(Me.tb_bw0)
        Me.gb_Parameter.Controls.Add(Me.tb_bw)
        Me.gb_Parameter.Controls.Add(Me.lbl_bw0)
        Me.gb_Parameter.Controls.Add(Me.lbl_bw)
        Me.gb_Parameter.Controls.Add(Me.tb_Vd)
        Me.gb_Parameter.Controls.Add(Me.tb_Nd)
        Me.gb_Parameter.Controls.Add(Me.tb_Md)
        Me.gb_Parameter.Controls.Add(Me.lbl_Nd)
        Me.gb_Parameter.Controls.Add(Me.lbl_Vd)
        Me.gb_Parameter.Controls.Add(Me.lbl_Md)
        Me.gb_Parameter.Controls.Add(Me.tb_c)
        Me.gb_Parameter.Controls.Add(Me.tb_fcd)
        Me.gb_Parameter.Controls.Add(Me.tb_fsd)
        Me.gb_Parameter.Controls.Add(Me.tb_fsk)
        Me.gb_Parameter.Controls.Add(Me.lbl_c)
        Me.gb_Parameter.Controls.Add(Me.lbl_fcd)
        Me.gb_Parameter.Controls.Add(Me.lbl_fsd)
        Me.gb_Parameter.Controls.Add(Me.lbl_fsk)
        Me.gb_Parameter.Controls.Add(Me.tb_q)
        Me.gb_Parameter.Controls.Add(Me.tb_T1)
        Me.gb_Parameter.Controls.Add(Me.tb_TC)
        Me.gb_Parameter.Controls.Add(Me.lbl_q)
        Me.gb_Parameter.Controls.Add(Me.lbl_T1)
        Me.gb_Parameter.Controls.Add(Me.lbl_TC)
        Me.gb_Parameter.Controls.Add(Me.tb_hw)
        Me.gb_Parameter.Controls.Add(Me.lbl_hw)
        Me.gb_Parameter.Dock = System.Windows.Forms.DockStyle.Top
        Me.gb_Parameter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gb_Parameter.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.gb_Parameter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gb_Parameter.Location = New System.Drawing.Point(0, 51)
        Me.gb_Parameter.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_Parameter.Name = "gb_Parameter"
        Me.gb_Parameter.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gb_Parameter.Size = New System.Drawing.Size(883, 181)
        Me.gb_Parameter.TabIndex = 116
        Me.gb_Parameter.TabStop = False
        '
        'cb_LastTypeToRead
        '
        Me.cb_LastTypeToRead.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cb_LastTypeToRead.FormattingEnabled = True
        Me.cb_LastTypeToRead.Items.AddRange(New Object() {"Lastfall", "Lastkombination", "Grenzwert"})
        Me.cb_LastTypeToRead.Location = New System.Drawing.Point(683, 22)
        Me.cb_LastTypeToRead.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cb_LastTypeToRead.Name = "cb_LastTypeToRead"
        Me.cb_LastTypeToRead.Size = New System.Drawing.Size(182, 22)
        Me.cb_LastTypeToRead.TabIndex = 33
        '
        'cb_Lastitem
        '
        Me.cb_Lastitem.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cb_Lastitem.FormattingEnabled = True
        Me.cb_Lastitem.Location = New System.Drawing.Point(683, 47)
        Me.cb_Lastitem.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cb_Lastitem.Name = "cb_Lastitem"
        Me.cb_Lastitem.Size = New System.Drawing.Size(182, 22)
        Me.cb_Lastitem.TabIndex = 34
        '
        'cbDukti
        '
        Me.cbDukti.ForeColor = System.Drawing.Color.Black
        Me.cbDukti.FormattingEnabled = True
        Me.cbDukti.Items.AddRange(New Object() {"B", "C"})
        Me.cbDukti.Location = New System.Drawing.Point(435, 111)
        Me.cbDukti.Margin = New System.Windows.Forms.Padding(0)
        Me.cbDukti.Name = "cbDukti"
        Me.cbDukti.Size = New System.Drawing.Size(57, 22)
        Me.cbDukti.TabIndex = 16
        Me.cbDukti.Tag = "Duktilitätsklasse"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(329, 114)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 50)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Bewehrung Duktilitätsklasse"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_dravolio
        '
        Me.lbl_dravolio.ForeColor = System.Drawing.Color.Black
        Me.lbl_dravolio.Location = New System.Drawing.Point(520, 143)
        Me.lbl_dravolio.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_dravolio.Name = "lbl_dravolio"
        Me.lbl_dravolio.Size = New System.Drawing.Size(97, 16)
        Me.lbl_dravolio.TabIndex = 31
        Me.lbl_dravolio.Text = "massgebend"
        Me.lbl_dravolio.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbl_dravolio.Visible = False
        '
        'cbT1
        '
        Me.cbT1.ForeColor = System.Drawing.Color.Black
        Me.cbT1.FormattingEnabled = True
        Me.cbT1.Items.AddRange(New Object() {"x", "y"})
        Me.cbT1.Location = New System.Drawing.Point(620, 140)
        Me.cbT1.Margin = New System.Windows.Forms.Padding(0)
        Me.cbT1.Name = "cbT1"
        Me.cbT1.Size = New System.Drawing.Size(42, 22)
        Me.cbT1.TabIndex = 15
        Me.cbT1.Visible = False
        '
        'tb_hs
        '
        Me.tb_hs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_hs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_hs.ForeColor = System.Drawing.Color.Black
        Me.tb_hs.Location = New System.Drawing.Point(83, 55)
        Me.tb_hs.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_hs.Name = "tb_hs"
        Me.tb_hs.Size = New System.Drawing.Size(57, 20)
        Me.tb_hs.TabIndex = 1
        Me.tb_hs.Tag = "hs"
        '
        'tb_lw
        '
        Me.tb_lw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_lw.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_lw.ForeColor = System.Drawing.Color.Black
        Me.tb_lw.Location = New System.Drawing.Point(83, 25)
        Me.tb_lw.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_lw.Name = "tb_lw"
        Me.tb_lw.Size = New System.Drawing.Size(57, 20)
        Me.tb_lw.TabIndex = 0
        Me.tb_lw.Tag = "lw"
        '
        'lbl_lw
        '
        Me.lbl_lw.ForeColor = System.Drawing.Color.Black
        Me.lbl_lw.Location = New System.Drawing.Point(5, 27)
        Me.lbl_lw.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_lw.Name = "lbl_lw"
        Me.lbl_lw.Size = New System.Drawing.Size(71, 16)
        Me.lbl_lw.TabIndex = 15
        Me.lbl_lw.Text = "lw [m]"
        Me.lbl_lw.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_hs
        '
        Me.lbl_hs.ForeColor = System.Drawing.Color.Black
        Me.lbl_hs.Location = New System.Drawing.Point(5, 57)
        Me.lbl_hs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_hs.Name = "lbl_hs"
        Me.lbl_hs.Size = New System.Drawing.Size(71, 16)
        Me.lbl_hs.TabIndex = 16
        Me.lbl_hs.Text = "hs [m]"
        Me.lbl_hs.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_bw0
        '
        Me.tb_bw0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_bw0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_bw0.ForeColor = System.Drawing.Color.Black
        Me.tb_bw0.Location = New System.Drawing.Point(83, 85)
        Me.tb_bw0.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_bw0.Name = "tb_bw0"
        Me.tb_bw0.Size = New System.Drawing.Size(57, 20)
        Me.tb_bw0.TabIndex = 2
        Me.tb_bw0.Tag = "bw0"
        '
        'tb_bw
        '
        Me.tb_bw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_bw.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_bw.ForeColor = System.Drawing.Color.Black
        Me.tb_bw.Location = New System.Drawing.Point(83, 115)
        Me.tb_bw.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_bw.Name = "tb_bw"
        Me.tb_bw.Size = New System.Drawing.Size(57, 20)
        Me.tb_bw.TabIndex = 3
        Me.tb_bw.Tag = "bw"
        '
        'lbl_bw0
        '
        Me.lbl_bw0.ForeColor = System.Drawing.Color.Black
        Me.lbl_bw0.Location = New System.Drawing.Point(5, 87)
        Me.lbl_bw0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_bw0.Name = "lbl_bw0"
        Me.lbl_bw0.Size = New System.Drawing.Size(71, 20)
        Me.lbl_bw0.TabIndex = 17
        Me.lbl_bw0.Text = "bw0 [m]"
        Me.lbl_bw0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_bw
        '
        Me.lbl_bw.ForeColor = System.Drawing.Color.Black
        Me.lbl_bw.Location = New System.Drawing.Point(5, 117)
        Me.lbl_bw.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_bw.Name = "lbl_bw"
        Me.lbl_bw.Size = New System.Drawing.Size(71, 16)
        Me.lbl_bw.TabIndex = 18
        Me.lbl_bw.Text = "bw [m]"
        Me.lbl_bw.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_Vd
        '
        Me.tb_Vd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Vd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Vd.ForeColor = System.Drawing.Color.Black
        Me.tb_Vd.Location = New System.Drawing.Point(253, 55)
        Me.tb_Vd.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_Vd.Name = "tb_Vd"
        Me.tb_Vd.Size = New System.Drawing.Size(57, 20)
        Me.tb_Vd.TabIndex = 6
        Me.tb_Vd.Tag = "Vd"
        '
        'tb_Nd
        '
        Me.tb_Nd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Nd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Nd.ForeColor = System.Drawing.Color.Black
        Me.tb_Nd.Location = New System.Drawing.Point(253, 25)
        Me.tb_Nd.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_Nd.Name = "tb_Nd"
        Me.tb_Nd.Size = New System.Drawing.Size(57, 20)
        Me.tb_Nd.TabIndex = 5
        Me.tb_Nd.Tag = "Nd"
        '
        'tb_Md
        '
        Me.tb_Md.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Md.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Md.ForeColor = System.Drawing.Color.Black
        Me.tb_Md.Location = New System.Drawing.Point(253, 85)
        Me.tb_Md.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_Md.Name = "tb_Md"
        Me.tb_Md.Size = New System.Drawing.Size(57, 20)
        Me.tb_Md.TabIndex = 7
        Me.tb_Md.Tag = "Md"
        '
        'lbl_Nd
        '
        Me.lbl_Nd.ForeColor = System.Drawing.Color.Black
        Me.lbl_Nd.Location = New System.Drawing.Point(176, 27)
        Me.lbl_Nd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Nd.Name = "lbl_Nd"
        Me.lbl_Nd.Size = New System.Drawing.Size(70, 20)
        Me.lbl_Nd.TabIndex = 20
        Me.lbl_Nd.Text = "Nd  [kN]"
        Me.lbl_Nd.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Vd
        '
        Me.lbl_Vd.ForeColor = System.Drawing.Color.Black
        Me.lbl_Vd.Location = New System.Drawing.Point(176, 57)
        Me.lbl_Vd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Vd.Name = "lbl_Vd"
        Me.lbl_Vd.Size = New System.Drawing.Size(70, 16)
        Me.lbl_Vd.TabIndex = 21
        Me.lbl_Vd.Text = "Vd [kN]"
        Me.lbl_Vd.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Md
        '
        Me.lbl_Md.ForeColor = System.Drawing.Color.Black
        Me.lbl_Md.Location = New System.Drawing.Point(176, 87)
        Me.lbl_Md.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Md.Name = "lbl_Md"
        Me.lbl_Md.Size = New System.Drawing.Size(70, 20)
        Me.lbl_Md.TabIndex = 22
        Me.lbl_Md.Text = "Md [kNm]"
        Me.lbl_Md.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_c
        '
        Me.tb_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_c.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_c.ForeColor = System.Drawing.Color.Black
        Me.tb_c.Location = New System.Drawing.Point(606, 55)
        Me.tb_c.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_c.Name = "tb_c"
        Me.tb_c.Size = New System.Drawing.Size(57, 20)
        Me.tb_c.TabIndex = 12
        Me.tb_c.Tag = "c"
        '
        'tb_fcd
        '
        Me.tb_fcd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_fcd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_fcd.ForeColor = System.Drawing.Color.Black
        Me.tb_fcd.Location = New System.Drawing.Point(435, 23)
        Me.tb_fcd.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_fcd.Name = "tb_fcd"
        Me.tb_fcd.Size = New System.Drawing.Size(57, 20)
        Me.tb_fcd.TabIndex = 8
        Me.tb_fcd.Tag = "fcd"
        '
        'tb_fsd
        '
        Me.tb_fsd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_fsd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_fsd.ForeColor = System.Drawing.Color.Black
        Me.tb_fsd.Location = New System.Drawing.Point(435, 53)
        Me.tb_fsd.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_fsd.Name = "tb_fsd"
        Me.tb_fsd.Size = New System.Drawing.Size(57, 20)
        Me.tb_fsd.TabIndex = 9
        Me.tb_fsd.Tag = "fsd"
        '
        'tb_fsk
        '
        Me.tb_fsk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_fsk.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_fsk.ForeColor = System.Drawing.Color.Black
        Me.tb_fsk.Location = New System.Drawing.Point(435, 83)
        Me.tb_fsk.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_fsk.Name = "tb_fsk"
        Me.tb_fsk.Size = New System.Drawing.Size(57, 20)
        Me.tb_fsk.TabIndex = 10
        Me.tb_fsk.Tag = "fsk"
        '
        'lbl_c
        '
        Me.lbl_c.ForeColor = System.Drawing.Color.Black
        Me.lbl_c.Location = New System.Drawing.Point(527, 57)
        Me.lbl_c.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_c.Name = "lbl_c"
        Me.lbl_c.Size = New System.Drawing.Size(72, 20)
        Me.lbl_c.TabIndex = 23
        Me.lbl_c.Text = "c [mm]"
        Me.lbl_c.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_fcd
        '
        Me.lbl_fcd.ForeColor = System.Drawing.Color.Black
        Me.lbl_fcd.Location = New System.Drawing.Point(343, 25)
        Me.lbl_fcd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_fcd.Name = "lbl_fcd"
        Me.lbl_fcd.Size = New System.Drawing.Size(85, 16)
        Me.lbl_fcd.TabIndex = 24
        Me.lbl_fcd.Text = "fcd [N/mm2]"
        Me.lbl_fcd.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_fsd
        '
        Me.lbl_fsd.ForeColor = System.Drawing.Color.Black
        Me.lbl_fsd.Location = New System.Drawing.Point(344, 55)
        Me.lbl_fsd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_fsd.Name = "lbl_fsd"
        Me.lbl_fsd.Size = New System.Drawing.Size(86, 16)
        Me.lbl_fsd.TabIndex = 25
        Me.lbl_fsd.Text = "fsd [N/mm2]"
        Me.lbl_fsd.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_fsk
        '
        Me.lbl_fsk.ForeColor = System.Drawing.Color.Black
        Me.lbl_fsk.Location = New System.Drawing.Point(343, 85)
        Me.lbl_fsk.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_fsk.Name = "lbl_fsk"
        Me.lbl_fsk.Size = New System.Drawing.Size(86, 16)
        Me.lbl_fsk.TabIndex = 26
        Me.lbl_fsk.Text = "fsk [N/mm2]"
        Me.lbl_fsk.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_q
        '
        Me.tb_q.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_q.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_q.ForeColor = System.Drawing.Color.Black
        Me.tb_q.Location = New System.Drawing.Point(606, 23)
        Me.tb_q.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_q.Name = "tb_q"
        Me.tb_q.Size = New System.Drawing.Size(57, 20)
        Me.tb_q.TabIndex = 11
        Me.tb_q.Tag = "q"
        '
        'tb_T1
        '
        Me.tb_T1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_T1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_T1.ForeColor = System.Drawing.Color.Black
        Me.tb_T1.Location = New System.Drawing.Point(606, 113)
        Me.tb_T1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_T1.Name = "tb_T1"
        Me.tb_T1.Size = New System.Drawing.Size(57, 20)
        Me.tb_T1.TabIndex = 14
        Me.tb_T1.Tag = "T1"
        '
        'tb_TC
        '
        Me.tb_TC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_TC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_TC.ForeColor = System.Drawing.Color.Black
        Me.tb_TC.Location = New System.Drawing.Point(606, 83)
        Me.tb_TC.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_TC.Name = "tb_TC"
        Me.tb_TC.Size = New System.Drawing.Size(57, 20)
        Me.tb_TC.TabIndex = 13
        Me.tb_TC.Tag = "TC"
        '
        'lbl_q
        '
        Me.lbl_q.ForeColor = System.Drawing.Color.Black
        Me.lbl_q.Location = New System.Drawing.Point(525, 25)
        Me.lbl_q.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_q.Name = "lbl_q"
        Me.lbl_q.Size = New System.Drawing.Size(74, 16)
        Me.lbl_q.TabIndex = 27
        Me.lbl_q.Text = "q"
        Me.lbl_q.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_T1
        '
        Me.lbl_T1.ForeColor = System.Drawing.Color.Black
        Me.lbl_T1.Location = New System.Drawing.Point(551, 115)
        Me.lbl_T1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_T1.Name = "lbl_T1"
        Me.lbl_T1.Size = New System.Drawing.Size(47, 16)
        Me.lbl_T1.TabIndex = 28
        Me.lbl_T1.Text = "T1 [s]"
        Me.lbl_T1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_TC
        '
        Me.lbl_TC.ForeColor = System.Drawing.Color.Black
        Me.lbl_TC.Location = New System.Drawing.Point(515, 85)
        Me.lbl_TC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TC.Name = "lbl_TC"
        Me.lbl_TC.Size = New System.Drawing.Size(83, 16)
        Me.lbl_TC.TabIndex = 29
        Me.lbl_TC.Text = "TC [s]"
        Me.lbl_TC.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb_hw
        '
        Me.tb_hw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_hw.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_hw.ForeColor = System.Drawing.Color.Black
        Me.tb_hw.Location = New System.Drawing.Point(83, 145)
        Me.tb_hw.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_hw.Name = "tb_hw"
        Me.tb_hw.Size = New System.Drawing.Size(57, 20)
        Me.tb_hw.TabIndex = 4
        Me.tb_hw.Tag = "hw"
        '
        'lbl_hw
        '
        Me.lbl_hw.ForeColor = System.Drawing.Color.Black
        Me.lbl_hw.Location = New System.Drawing.Point(5, 147)
        Me.lbl_hw.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_hw.Name = "lbl_hw"
        Me.lbl_hw.Size = New System.Drawing.Size(71, 20)
        Me.lbl_hw.TabIndex = 19
        Me.lbl_hw.Text = "hw [m]"
        Me.lbl_hw.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlParameter
        '
        Me.pnlParameter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlParameter.Controls.Add(Me.btnParameter)
        Me.pnlParameter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlParameter.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlParameter.ForeColor = System.Drawing.Color.Silver
        Me.pnlParameter.Location = New System.Drawing.Point(0, 0)
        Me.pnlParameter.Name = "pnlParameter"
        Me.pnlParameter.Size = New System.Drawing.Size(883, 51)
        Me.pnlParameter.TabIndex = 133
        '
        'btnParameter
        '
        Me.btnParameter.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnParameter.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnParameter.FlatAppearance.BorderSize = 0
        Me.btnParameter.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnParameter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnParameter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnParameter.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnParameter.ForeColor = System.Drawing.Color.Red
        Me.btnParameter.Location = New System.Drawing.Point(0, 0)
        Me.btnParameter.Margin = New System.Windows.Forms.Padding(0)
        Me.btnParameter.Name = "btnParameter"
        Me.btnParameter.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnParameter.Size = New System.Drawing.Size(843, 49)
        Me.btnParameter.TabIndex = 97
        Me.btnParameter.Text = "Parameter"
        Me.btnParameter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnParameter.UseVisualStyleBackColor = True
        '
        'errBemessung
        '
        Me.errBemessung.ContainerControl = Me
        '
        'frmBemessung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 461)
        Me.Controls.Add(Me.pnlAll)
        Me.Controls.Add(Me.pnlBar)
        Me.Controls.Add(Me.pnlTop)
        Me.Font = New System.Drawing.Font("Roboto", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(916, 500)
        Me.MinimizeBox = False
        Me.Name = "frmBemessung"
        Me.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bemessung - Wand"
        Me.pnlBar.ResumeLayout(False)
        Me.pnlBar.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAll.ResumeLayout(False)
        Me.gbDiagram.ResumeLayout(False)
        CType(Me.ChartVd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartNd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartMd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.gb_10.ResumeLayout(False)
        Me.gbFBiege.ResumeLayout(False)
        Me.gbFBiege.PerformLayout()
        Me.Label7.ResumeLayout(False)
        Me.Label7.PerformLayout()
        Me.lbl_BewehrungRandF.ResumeLayout(False)
        Me.lbl_BewehrungRandF.PerformLayout()
        Me.gbFSchub.ResumeLayout(False)
        Me.gbFSchub.PerformLayout()
        CType(Me.nud_alphaf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbFSchnitt.ResumeLayout(False)
        Me.gbFSchnitt.PerformLayout()
        Me.gbParameterF.ResumeLayout(False)
        Me.gbParameterF.PerformLayout()
        Me.pnlSchritt10.ResumeLayout(False)
        Me.gb_789.ResumeLayout(False)
        CType(Me.dgElastisch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSchritte789.ResumeLayout(False)
        Me.gb_6.ResumeLayout(False)
        Me.gb_6.PerformLayout()
        CType(Me.nud_diag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSchritt6.ResumeLayout(False)
        Me.gb_5.ResumeLayout(False)
        Me.gb_5.PerformLayout()
        Me.pnlSchritt5.ResumeLayout(False)
        Me.gb_4.ResumeLayout(False)
        Me.gb_4.PerformLayout()
        Me.pnlSchritt4.ResumeLayout(False)
        Me.gb_3.ResumeLayout(False)
        Me.gb_3.PerformLayout()
        Me.pnlSchritt3.ResumeLayout(False)
        Me.gb_2.ResumeLayout(False)
        Me.gb_2.PerformLayout()
        Me.lbl_BewehrungSteg.ResumeLayout(False)
        Me.lbl_BewehrungSteg.PerformLayout()
        Me.lbl_BewehrungRand.ResumeLayout(False)
        Me.lbl_BewehrungRand.PerformLayout()
        CType(Me.picRandBewehrung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSchritt2.ResumeLayout(False)
        Me.gb_1.ResumeLayout(False)
        Me.gb_1.PerformLayout()
        Me.pnlSchritt1.ResumeLayout(False)
        Me.gb_Parameter.ResumeLayout(False)
        Me.gb_Parameter.PerformLayout()
        Me.pnlParameter.ResumeLayout(False)
        CType(Me.errBemessung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
