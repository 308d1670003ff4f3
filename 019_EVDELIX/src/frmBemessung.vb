' Declares the state of a Windows Forms dialog; the class holds fields only and no logic. Controls
' are held in WithEvents fields, so event handlers declared with Handles clauses attach to
' whichever control instance a field currently holds. Alongside them sit a map from buttons to
' group boxes, numeric working values kept as Double and Integer fields, and a long run of public
' String and Bitmap fields that other code can read or fill directly. None of the fields has an
' initializer, so each starts at its type default: zero for numbers and Nothing for references.
' The shared WallDefinition property is the only member whose value belongs to the type rather
' than to each form instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmBemessung
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because each control field is declared WithEvents, reassigning it detaches the
    ''' Handles-clause handlers from the old control and attaches them to the new one, so replacing
    ''' a control through its field keeps its event wiring.
    ''' </summary>
    Friend WithEvents lbl_x As Label
    Friend WithEvents lbl_Mrd As Label
    Friend WithEvents lbl_x2 As Label
    Friend WithEvents lbl_Mplusrd As Label
    Friend WithEvents pnlSchritt2 As Panel
    Friend WithEvents btnSchritt2 As Button
    Friend WithEvents gb_1 As GroupBox
    Friend WithEvents lblHpl As Label
    Friend WithEvents lblSchlankheit As Label
    Friend WithEvents pnlSchritt1 As Panel
    Friend WithEvents btnSchritt1 As Button
    Friend WithEvents gb_Parameter As GroupBox
    Friend WithEvents cbDukti As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents lbl_dravolio As Label
    Friend WithEvents cbT1 As ComboBox
    Friend WithEvents tb_hs As TextBox
    Friend WithEvents tb_lw As TextBox
    Friend WithEvents lbl_lw As Label
    Friend WithEvents lbl_hs As Label
    Friend WithEvents tb_bw0 As TextBox
    Friend WithEvents tb_bw As TextBox
    Friend WithEvents lbl_bw0 As Label
    Friend WithEvents lbl_bw As Label
    Friend WithEvents tb_Vd As TextBox
    Friend WithEvents tb_Nd As TextBox
    Friend WithEvents tb_Md As TextBox
    Friend WithEvents lbl_Nd As Label
    Friend WithEvents lbl_Vd As Label
    Friend WithEvents lbl_Md As Label
    Friend WithEvents tb_c As TextBox
    Friend WithEvents tb_fcd As TextBox
    Friend WithEvents tb_fsd As TextBox
    Friend WithEvents tb_fsk As TextBox
    Friend WithEvents lbl_c As Label
    Friend WithEvents lbl_fcd As Label
    Friend WithEvents lbl_fsd As Label
    Friend WithEvents lbl_fsk As Label
    Friend WithEvents tb_q As TextBox
    Friend WithEvents tb_T1 As TextBox
    Friend WithEvents tb_TC As TextBox
    Friend WithEvents lbl_q As Label
    Friend WithEvents lbl_T1 As Label
    Friend WithEvents lbl_TC As Label
    Friend WithEvents tb_hw As TextBox
    Friend WithEvents lbl_hw As Label
    Friend WithEvents pnlParameter As Panel
    Friend WithEvents btnParameter As Button
    Friend WithEvents Button2 As Button
    ''' <summary>
    ''' These fields use the fully qualified type name, which is the same ComboBox class as the
    ''' short form used above, so both styles are interchangeable.
    ''' </summary>
    Friend WithEvents cb_LastTypeToRead As System.Windows.Forms.ComboBox
    Friend WithEvents cb_Lastitem As System.Windows.Forms.ComboBox
    Friend WithEvents gbDiagram As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The chart fields come from System.Windows.Forms.DataVisualization.Charting, so the project
    ''' needs a reference to that assembly for the form to compile.
    ''' </summary>
    Friend WithEvents ChartVd As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ChartNd As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ChartMd As System.Windows.Forms.DataVisualization.Charting.Chart
    ''' <summary>
    ''' An ErrorProvider shows an icon beside any control for which SetError has been given a
    ''' message.
    ''' </summary>
    Friend WithEvents errBemessung As System.Windows.Forms.ErrorProvider

    ''' <summary>
    ''' Keys are Button instances, and Control does not override Equals, so lookups match by
    ''' reference and succeed only with the very instance used when the entry was added. The
    ''' dictionary is Nothing until some code creates it, so a lookup before that throws
    ''' NullReferenceException.
    ''' </summary>
    Private PnlGbDicionary As Dictionary(Of Button, GroupBox)

    ''' <summary>
    ''' Dim at class level declares a Private field, the same as the Private declarations around it,
    ''' and it holds Nothing until assigned.
    ''' </summary>
    Dim ResourceEnding As String

#Region "hhh SeismicComb "
    ''' <summary>
    ''' This is a two-level lookup: the outer Integer key selects an inner dictionary, whose Integer
    ''' key selects an AxisVM RSectionSegmentIntegratedResultant. Reading through the indexer throws
    ''' KeyNotFoundException if either key is absent, so TryGetValue or ContainsKey is needed at
    ''' both levels.
    ''' </summary>
    Private DomainLoadsAllLoadCases As Dictionary(Of Integer, Dictionary(Of Integer, AxisVM.RSectionSegmentIntegratedResultant))
    Dim SelectedLoad As Integer
#End Region

#Region "Properties"
    ''' <summary>
    ''' Because it is Shared, this auto-implemented property holds one WallDefinition for the whole
    ''' type, so every open instance of the form reads and overwrites the same value.
    ''' </summary>
    Public Shared Property MainFormWalls As WallDefinition
#End Region

    ''' <summary>
    ''' In this VB list declaration the trailing As Double types every name, so q through fcm are
    ''' all Double and start at 0.0. Dividing by one of them before it is set yields Infinity or NaN
    ''' rather than an exception.
    ''' </summary>
    Private q, T1, Tx, Ty, TC, lw, hs, bw0, bw, hw, Nd, Vd, Md, Nd_el, Vd_el, Md_el, Mrd, c, fcd, fsd, fsk, fcm As Double
    Private nr As Integer
    ''' <summary>
    ''' By the same rule sr and dr are both Double, while nr and nw on the neighbouring lines are
    ''' Integer and start at 0.
    ''' </summary>
    Private sr, dr As Double
    Private nw As Integer
    Private sw, dw As Double
    Private x, x2 As Double
    'Zur Tabelle NM Diagramm
    Private N As Double
    ''' <summary>
    ''' Like N on the line above, these Double and Integer fields carry no initializer and read as
    ''' zero until assigned.
    ''' </summary>
    Private M As Double
    Private T_1 As Double
    Private T_2 As Double
    Private C_a As Double
    Private C_a1 As Double
    Private C_a2 As Double
    Private C_b As Double
    Private AnzahlGeschosse As Integer
    Private DomainToSection As Integer  'Variable gibt an welchem segment die randbewehrung bestimmt wird
    ''' <summary>
    ''' An array field declared with () but no bounds is Nothing until code allocates or assigns an
    ''' array, so reading Length or indexing before that raises NullReferenceException.
    ''' </summary>
    Private SeismicLCIndex() As Integer
    Private DomainListFromWall() As Integer    'Hier wird die wand domain liste (lc vom wandbarchen) gespeichert
    Private Mplusd_el As Double
    ''' <summary>
    ''' Dukti is a String separate from the cbDukti combo box, and no declaration here links the
    ''' two, so the field matches the combo box only when code copies the value across.
    ''' </summary>
    Private Dukti As String
    Private intFundamentWallIndex As Integer
    Private WallSectionsList() As WallSections

    ''' <summary>
    ''' This field starts at 0 like SelectedLoad, so without a separate flag an unset value cannot
    ''' be told apart from an explicit 0.
    ''' </summary>
    Private SelectedEarthquake As Integer

#Region "ToolTips Deklaration"

#End Region

    Private TimeLapse As Integer

    ''' <summary>
    ''' The public report members are plain fields rather than properties, so any code holding the
    ''' form can read or overwrite them with no validation or change notification. The String fields
    ''' start as Nothing until assigned.
    ''' </summary>
    Public reportvaluestosendBILD As Bitmap
    Public reportvaluestosendBEREICHE As String
    Public reportvaluestosendMODELL As String
    Public reportvaluestosendWAND_X As String
    Public reportvaluestosendPARAMETER As String
    Public reportvaluestosendTCS As String
    Public reportvaluestosendT1S As String
    Public reportvaluestosendFCD As String
    Public reportvaluestosendFSD As String
    Public reportvaluestosendQ As String
    Public reportvaluestosendQHINWEIS As String
    Public reportvaluestosendDUKTILITAET As String
    Public reportvaluestosendCNOM As String
    Public reportvaluestosendLW As String
    Public reportvaluestosendHW As String
    Public reportvaluestosendHWLW As String
    Public reportvaluestosendSCHLANKHEIT As String
    Public reportvaluestosendHW_6 As String
    Public reportvaluestosendHPL_CALC As String
    Public reportvaluestosendHPL As String
    Public reportvaluestosendHS As String
    Public reportvaluestosendHW_9 As String
    Public reportvaluestosendLW_3 As String
    Public reportvaluestosendABMINDERUNG As String
    Public reportvaluestosendND As String
    Public reportvaluestosendMD As String
    Public reportvaluestosendVD As String
    Public reportvaluestosendRBG As String 'Die Bewehrungsgehalte
    Public reportvaluestosendSBG As String
    Public reportvaluestosendTBG As String
    Public reportvaluestosendRANDBEWEHRUNG As String 'Die Randbewehrung Element 5
    Public reportvaluestosendRANDGRUNDE As String
    Public reportvaluestosendSTEGGRUNDE As String
    Public reportvaluestosendSTEGBEWEHRUNG As String 'Die Stegbewehrung Elemente
    Public reportvaluestosendTOTALEBEWEHRUNG As String
    Public reportvaluestosendNR As String
    Public reportvaluestosendDR As String
    Public reportvaluestosendSR As String
    Public reportvaluestosendDS As String
    Public reportvaluestosendSS As String
    Public reportvaluestosendX As String
    Public reportvaluestosendDRUCKZONE As String
    Public reportvaluestosendBW4 As String
    Public reportvaluestosendT1 As String
    Public reportvaluestosendT2 As String
    Public reportvaluestosendCA As String
    Public reportvaluestosendCB As String
    Public reportvaluestosendN As String
    Public reportvaluestosendDIFFERENZ As String

    Public reportvaluestosendMRD As String
    Public reportvaluestosendMRDHINWEIS As String


    Public reportvaluestosendFSKFAKTOR As String
    Public reportvaluestosendFSK1 As String
    Public reportvaluestosendFSK As String
    Public reportvaluestosendFCM As String
    Public reportvaluestosendX_MAX As String
    Public reportvaluestosendT1_M As String
    Public reportvaluestosendT2_M As String
    Public reportvaluestosendCA_M As String
    Public reportvaluestosendCB_M As String
    Public reportvaluestosendN_M As String
    Public reportvaluestosendDIFFERENZ_M As String
    Public reportvaluestosendMPLUSRD As String
    Public reportvaluestosendBWMIN As String
    Public reportvaluestosendSTABILISIERUNG As String
    Public reportvaluestosendLCMIN As String
    Public reportvaluestosendLCMAX As String
    Public reportvaluestosendLC As String
    Public reportvaluestosendKRUMMUNGSDUKTILITAT As String
    Public reportvaluestosendBW0MIN As String
    Public reportvaluestosendBW0 As String
    Public reportvaluestosendBW0OK As String
    Public reportvaluestosendBW01000 As String
    Public reportvaluestosendBW As String
    Public reportvaluestosendBW1000 As String
    Public reportvaluestosendSBGMIN As String
    Public reportvaluestosendDBGMIN As String
    Public reportvaluestosendWWD As String
    Public reportvaluestosendWCMIN As String
    Public reportvaluestosendVBUGEL As String
    Public reportvaluestosendVBETON As String
    Public reportvaluestosendASWMIN As String
    Public reportvaluestosendALPHAN As String
    Public reportvaluestosendALPHAS As String
    Public reportvaluestosendMUUU As String
    Public reportvaluestosendAC As String
    Public reportvaluestosendWV As String
    Public reportvaluestosendDH As String
    Public reportvaluestosendSH As String
    Public reportvaluestosendHALTERUNG As String
    Public reportvaluestosendVPLUSD As String
    Public reportvaluestosendEPSILON As String
    Public reportvaluestosendKAPPA As String
    Public reportvaluestosendKCANGEPASST As String
    Public reportvaluestosendN_G As String
    Public reportvaluestosendDV As String
    Public reportvaluestosendSV As String
    Public reportvaluestosendWWDMELDUNG As String
    Public reportvaluestosendWWDIO As String
    Public reportvaluestosendUMSCHNUR As String
    Public reportvaluestosendUMSCHNURD As String
    Public reportvaluestosendUMSCHNURT As String
    Public reportvaluestosendDIAG As String
    Public reportvaluestosendSCHRITT6OK As String
    Public reportvaluestosendVRDS As String
    Public reportvaluestosendVRDC As String
    Public reportvaluestosendREICHEN As String
    Public reportvaluestosendGESCHOSS As String
    Public reportvaluestosendLWUG As String 'Uebergreifungslänge Element Steg unten
    Public reportvaluestosendBWUG As String
    Public reportvaluestosendHUG As String
    Public reportvaluestosendNDUG As String
    Public reportvaluestosendVDUG As String
    Public reportvaluestosendVPLUSDUG As String
    Public reportvaluestosendMDUG As String
    Public reportvaluestosendWANDEINSP As String
    Public reportvaluestosendMO As String
    Public reportvaluestosendMU As String
    Public reportvaluestosendVUG As String
    Public reportvaluestosendDF As String
    Public reportvaluestosendSF As String
    Public reportvaluestosendDIAGF As String
    Public reportvaluestosendVRDSF As String
    Public reportvaluestosendVRDCF As String
    Public reportvaluestosendREICHENUG As String
    Public reportvaluestosendNRF As String
    Public reportvaluestosendDRF As String
    Public reportvaluestosendSRF As String
    Public reportvaluestosendDWF As String
    Public reportvaluestosendSWF As String
    Public reportvaluestosendXF As String
    Public reportvaluestosendSCHRITT7MELDUNGEN As String
    Public reportvaluestosendSCHRITT8MELDUNGEN As String
    Public reportvaluestosendSCHRITT9MELDUNGEN As String
    ''' <summary>
    ''' These Bitmap fields, like reportvaluestosendBILD, start as Nothing, so a consumer must check
    ''' for Nothing before drawing or saving one.
    ''' </summary>
    Public reportvaluestosendDIAGRAMM As Bitmap 'für vd/nd/md interaktionsdiagramms
    Public reportvaluestosendDIAGRAMMMD As Bitmap
    Public reportvaluestosendDIAGRAMMND As Bitmap
    Public reportvaluestosendDIAGRAMMVD As Bitmap
End Class
