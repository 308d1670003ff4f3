/*
 * Declares the main plugin form's state: backing fields for its controls, handles to AxisVM model
 * objects, counters and name arrays, and late-bound objects. The constructor subscribes the form's
 * Shown, FormClosed and Load handlers and sets default values before InitializeComponent builds
 * the controls. Dispose releases the component container and then always hands over to the base
 * form's cleanup. Version numbers come from the executing assembly's version.
 */
using System;
using System.Diagnostics;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using AxisVM;
using AxisVMDotNetPluginInterface;
using DEMOVERSION = Welravik.Apps.Core.fakemsgbox;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace DRAVOLIO
{
    [DesignerGenerated]
    public partial class frmMain : Form
    {
        // Form overrides dispose to clean up the component list.
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The finally block makes base.Dispose run even if disposing the component container
            // throws, so the base form's resources are still released.
            try
            {
                // components stays null when no designer components were added. disposing is false
                // on the finalizer path, where other managed objects must not be touched, so the
                // container is skipped then.
                if (disposing && components != null)
                    components.Dispose();
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // Required by the Windows Form Designer

        private System.ComponentModel.IContainer components;
        /// <summary>
        /// Each AccessedThroughProperty attribute records the property name through which its
        /// underscore-prefixed backing field is reached. A field and its property name must be
        /// renamed together, or the pairing the attribute records no longer matches.
        /// </summary>
        [AccessedThroughProperty("btnStart")]
        private Button _btnStart;
        [AccessedThroughProperty("btnCancel")]
        private Button _btnCancel;
        [AccessedThroughProperty("StatusStrip1")]
        private StatusStrip _StatusStrip1;
        [AccessedThroughProperty("ToolStripStatusLabel1")]
        private ToolStripStatusLabel _ToolStripStatusLabel1;
        [AccessedThroughProperty("Timer1")]
        private Timer _Timer1;
        [AccessedThroughProperty("ProgressBarEx1")]
        private ProgressBar _ProgressBarEx1;
        [AccessedThroughProperty("GroupBox1")]
        private GroupBox _GroupBox1;
        [AccessedThroughProperty("CheckBoxGes")]
        private CheckBox _CheckBoxGes;
        [AccessedThroughProperty("CheckBoxQuer")]
        private CheckBox _CheckBoxQuer;
        [AccessedThroughProperty("CheckBoxMat")]
        private CheckBox _CheckBoxMat;
        [AccessedThroughProperty("GroupBoxLänge")]
        private GroupBox _GroupBoxLänge;
        [AccessedThroughProperty("RadioButtonL2")]
        private RadioButton _RadioButtonL2;
        [AccessedThroughProperty("RadioButtonL1")]
        private RadioButton _RadioButtonL1;
        [AccessedThroughProperty("GroupBoxEH")]
        private GroupBox _GroupBoxEH;
        [AccessedThroughProperty("TextBoxKg")]
        private TextBox _TextBoxKg;
        [AccessedThroughProperty("TextBoxM3")]
        private TextBox _TextBoxM3;
        [AccessedThroughProperty("TextBoxM2")]
        private TextBox _TextBoxM2;
        [AccessedThroughProperty("TextBoxM")]
        private TextBox _TextBoxM;
        [AccessedThroughProperty("ComboBoxKg")]
        private ComboBox _ComboBoxKg;
        [AccessedThroughProperty("ComboBoxM3")]
        private ComboBox _ComboBoxM3;
        [AccessedThroughProperty("ComboBoxM2")]
        private ComboBox _ComboBoxM2;
        [AccessedThroughProperty("ComboBoxM")]
        private ComboBox _ComboBoxM;
        [AccessedThroughProperty("Label4")]
        private Label _Label4;
        [AccessedThroughProperty("Label3")]
        private Label _Label3;
        [AccessedThroughProperty("Label2")]
        private Label _Label2;
        [AccessedThroughProperty("Label1")]
        private Label _Label1;
        [AccessedThroughProperty("Label5")]
        private Label _Label5;
        [AccessedThroughProperty("TextBoxMD")]
        private TextBox _TextBoxMD;
        [AccessedThroughProperty("ComboBoxMD")]
        private ComboBox _ComboBoxMD;
        [AccessedThroughProperty("CheckBoxDet")]
        private CheckBox _CheckBoxDet;
        [AccessedThroughProperty("rbDetail_wahlen")]
        private RadioButton _rbDetail_wahlen;
        [AccessedThroughProperty("rbDetail_alle")]
        private RadioButton _rbDetail_alle;
        [AccessedThroughProperty("lblDetails")]
        private Label _lblDetails;
        [AccessedThroughProperty("btnAuswahlen")]
        private Button _btnAuswahlen;
        [AccessedThroughProperty("LabelDemo")]
        private Label _LabelDemo;
        [AccessedThroughProperty("Panel3")]
        private Panel _Panel3;
        [AccessedThroughProperty("btnInfo")]
        private Button _btnInfo;
        [AccessedThroughProperty("Panel4")]
        private Panel _Panel4;
        [AccessedThroughProperty("pbLogo")]
        private PictureBox _pbLogo;
        [AccessedThroughProperty("cbSprache")]
        private ComboBox _cbSprache;
        [AccessedThroughProperty("btnSupport")]
        private Button _btnSupport;

        /// <summary>
        /// Event handlers are attached and fields get defaults before InitializeComponent, so every
        /// default is already set when the controls are created.
        /// </summary>
        public frmMain()
        {
            Shown += new EventHandler(frmMain_Shown);
            FormClosed += new FormClosedEventHandler(frmMain_FormClosed);
            Load += new EventHandler(frmMain_Load);
            Modul = "DRAVOLIO";
            Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major;
            Parts_treeview = new Partstreeview();
            fakemsgboxx = new DEMOVERSION();
            _fgRunFromDLL = false;
            fAxApp = null;
            blnCancel = false;
            depth = 0;
            // LengthIdS starts as an empty array rather than null, so reading its Length gives 0
            // before anything fills it.
            LengthIdS = new int[0];
            // lowerBounds starts as a one-element array holding 1.
            lowerBounds = new[] { 1};
            // InitializeComponent runs last and creates the controls behind the underscore fields.
            // Touching those fields before this call would find them null.
            InitializeComponent();
        }

        private const string STR_PRG_ID = "Massenauszug";
        public string Modul;
        public int Version;
        /// <summary>
        /// The static fields are shared by every frmMain instance, so values set through one form
        /// are seen by all of them.
        /// </summary>
        public static string ResourceLanguage;
        public Partstreeview Parts_treeview;
        public static string[] SelectedPartsinTreeview;
        public static int[] SelectedPartsIDinTreeview;
        /// <summary>
        /// The static initializers read the assembly version once for the type, before the first
        /// instance is constructed, unlike the per-instance Version field.
        /// </summary>
        public static int SubVersion = Assembly.GetExecutingAssembly().GetName().Version.Minor;
        public static int Release = Assembly.GetExecutingAssembly().GetName().Version.Build;
        public static bool SelectedPartsOk = false;
        /// <summary>
        /// ApExcel is dynamic, so member calls on it are bound at run time. A misspelled member
        /// fails only when that call executes, with a RuntimeBinderException rather than a compile
        /// error.
        /// </summary>
        public dynamic ApExcel;
        private DEMOVERSION fakemsgboxx;
        public static bool DEMOVERSION = false;
        private bool _fgRunFromDLL;
        private AxisVMApplication fAxApp;
        private bool blnCancel;
        private int rownumber;
        public static string ManualPath = "";
        private int SelSprache;
        private bool ComeFromTxtChange;
        private AxisVM.ELanguage LanguageinAxis;
        private int depth;
        private int[] AccumulatedIndex;
        private int NumberofMaterials;
        /// <summary>
        /// These counters are long, while NumberofMaterials is int, so code mixing them needs
        /// explicit narrowing conversions.
        /// </summary>
        private long NumberofParts;
        private long NumberofRootFolders;
        private long NumberofCrossSections;
        private long NumberofStoreys;
        private string[] NameofCrossSections;
        private string[] NameofMaterials;
        private string[] NameofParts;
        private string KundenName;
        private string LängeMsg;
        private string OberflächeMsg;
        private string ÖffnungMsg;
        private string LeibungMsg;
        private int[] ContoursIDs;
        private int[] LengthIdS;
        private int LengthId;
        private int[] lowerBounds;
        /// <summary>
        /// The bounding coordinates use decimal, so arithmetic with double values from AxisVM
        /// points needs explicit casts, and converting a very large or non-finite double throws
        /// OverflowException.
        /// </summary>
        private decimal CoordX1;
        private decimal CoordX2;
        private decimal CoordY1;
        private decimal CoordY2;
        private int Numberofitems;
        private int[] Numberofitemsaccumulated;
        private int Numberofitemsaccumulated2;
        private int GliederungPrevious;
        private int GliederungCurrent;
        private int Itemstoadd;
        /// <summary>
        /// These fields hold references to AxisVM model collections. They stay null until assigned,
        /// so any use before then throws NullReferenceException.
        /// </summary>
        private AxisVMModel AxisModel;
        private AxisVMModels AxisModels;
        private AxisVMMaterials AxisMaterials;
        private AxisVMMembers AxisMembers;
        private AxisVMStoreys AxisStoreys;
        private AxisVMCrossSections AxisCrossSections;
        private AxisVMSettings AxisSettings;
        private AxisVMCustomParts AxisParts;
        private AxisVMCustomPartFolder AxisFolder;
        private AxisVMCustomPartFolder AxisSubFolder;
        private AxisVMCustomPartFolder AxisSubSubFolder;
        private RPoint3d Exc;
        private ELineNonLinearity TrussType;
        private AxisVMDomains AxisDomains;
        private RSurfaceAttr SurfaceAttr;
        private AxisVMLines AxisLines;
        private AxisVMNodes AxisNodes;
        private int[] StartNodeID;
        private int[] EndNodeID;
        private RPoint3d[] CoordNodesST;
        private RPoint3d[] CoordNodesEN;
        private AxisVMSurfaces AxisSurfaces;
        private RSurfaceAttr SurfaceAttr2;
        private object TabellenachMaterial;
        private object TabellenachQuerschnitt;
        private object TabellenachGeschosse;
        /// <summary>
        /// TabellenachDetails and Deckblatt are dynamic, unlike the object-typed table fields
        /// above. Members can be called on them directly, while the object fields need a cast
        /// first.
        /// </summary>
        private dynamic TabellenachDetails;
        private object TabellemitDaten;
        private dynamic Deckblatt;
        private int helper;
        private bool EffLänge;
        private string AxisVMVersion;
        private string AxisVMPath;
        private string Parameters;
        private string Lizenznehmer;
        /// <summary>
        /// Dongle is public and starts at 0 until assigned.
        /// </summary>
        public int Dongle;
    }
}
