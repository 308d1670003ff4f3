using System.Drawing;
using System.Windows.Forms;

namespace DRAVOLIO
{
    public partial class frmMain : Form
    {
        internal Button btnStart { get => _btnStart; set => _btnStart = value; }
        internal Button btnCancel { get => _btnCancel; set => _btnCancel = value; }
        internal StatusStrip StatusStrip1 { get => _StatusStrip1; set => _StatusStrip1 = value; }
        internal ToolStripStatusLabel ToolStripStatusLabel1 { get => _ToolStripStatusLabel1; set => _ToolStripStatusLabel1 = value; }
        internal Timer Timer1 { get => _Timer1; set => _Timer1 = value; }
        internal ProgressBar ProgressBarEx1 { get => _ProgressBarEx1; set => _ProgressBarEx1 = value; }
        internal GroupBox GroupBox1 { get => _GroupBox1; set => _GroupBox1 = value; }
        internal CheckBox CheckBoxGes { get => _CheckBoxGes; set => _CheckBoxGes = value; }
        internal CheckBox CheckBoxQuer { get => _CheckBoxQuer; set => _CheckBoxQuer = value; }
        internal CheckBox CheckBoxMat { get => _CheckBoxMat; set => _CheckBoxMat = value; }
        internal GroupBox GroupBoxLänge { get => _GroupBoxLänge; set => _GroupBoxLänge = value; }
        internal RadioButton RadioButtonL2 { get => _RadioButtonL2; set => _RadioButtonL2 = value; }
        internal RadioButton RadioButtonL1 { get => _RadioButtonL1; set => _RadioButtonL1 = value; }
        internal GroupBox GroupBoxEH { get => _GroupBoxEH; set => _GroupBoxEH = value; }
        internal TextBox TextBoxKg { get => _TextBoxKg; set => _TextBoxKg = value; }
        internal TextBox TextBoxM3 { get => _TextBoxM3; set => _TextBoxM3 = value; }
        internal TextBox TextBoxM2 { get => _TextBoxM2; set => _TextBoxM2 = value; }
        internal TextBox TextBoxM { get => _TextBoxM; set => _TextBoxM = value; }
        internal ComboBox ComboBoxKg { get => _ComboBoxKg; set => _ComboBoxKg = value; }
        internal ComboBox ComboBoxM3 { get => _ComboBoxM3; set => _ComboBoxM3 = value; }
        internal ComboBox ComboBoxM2 { get => _ComboBoxM2; set => _ComboBoxM2 = value; }
        internal ComboBox ComboBoxM { get => _ComboBoxM; set => _ComboBoxM = value; }
        internal Label Label4 { get => _Label4; set => _Label4 = value; }
        internal Label Label3 { get => _Label3; set => _Label3 = value; }
        internal Label Label2 { get => _Label2; set => _Label2 = value; }
        internal Label Label1 { get => _Label1; set => _Label1 = value; }
        internal Label Label5 { get => _Label5; set => _Label5 = value; }
        internal TextBox TextBoxMD { get => _TextBoxMD; set => _TextBoxMD = value; }
        internal ComboBox ComboBoxMD { get => _ComboBoxMD; set => _ComboBoxMD = value; }
        internal CheckBox CheckBoxDet { get => _CheckBoxDet; set => _CheckBoxDet = value; }
        internal RadioButton rbDetail_wahlen { get => _rbDetail_wahlen; set => _rbDetail_wahlen = value; }
        internal RadioButton rbDetail_alle { get => _rbDetail_alle; set => _rbDetail_alle = value; }
        internal Label lblDetails { get => _lblDetails; set => _lblDetails = value; }
        internal Button btnAuswahlen { get => _btnAuswahlen; set => _btnAuswahlen = value; }
        internal Label LabelDemo { get => _LabelDemo; set => _LabelDemo = value; }
        internal Panel Panel3 { get => _Panel3; set => _Panel3 = value; }
        internal Button btnInfo { get => _btnInfo; set => _btnInfo = value; }
        internal Panel Panel4 { get => _Panel4; set => _Panel4 = value; }
        internal PictureBox pbLogo { get => _pbLogo; set => _pbLogo = value; }
        internal ComboBox cbSprache { get => _cbSprache; set => _cbSprache = value; }
        internal Button btnSupport { get => _btnSupport; set => _btnSupport = value; }

        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            object[] längen = { "mm", "cm", "dm", "m", "inch", "feet", "yards" };
            Timer1 = new Timer(components) { Interval = 10 };
            Panel3 = new Panel { Name = "Panel3", Dock = DockStyle.Top, Height = 50 };
            pbLogo = new PictureBox { Name = "pbLogo", Location = new Point(12, 5), Size = new Size(160, 40), SizeMode = PictureBoxSizeMode.Zoom };
            cbSprache = new ComboBox { Name = "cbSprache", Location = new Point(300, 14), Size = new Size(60, 21), DropDownStyle = ComboBoxStyle.DropDownList };
            cbSprache.Items.AddRange(new object[] { "HU", "EN", "PO", "FR", "IT", "RU", "SK" });
            btnInfo = new Button { Name = "btnInfo", Text = "Info", Location = new Point(370, 12), Size = new Size(80, 25) };
            btnSupport = new Button { Name = "btnSupport", Text = "Support", Location = new Point(460, 12), Size = new Size(80, 25) };
            Panel3.Controls.AddRange(new Control[] { pbLogo, cbSprache, btnInfo, btnSupport });

            GroupBox1 = new GroupBox { Name = "GroupBox1", Location = new Point(12, 60), Size = new Size(260, 205) };
            CheckBoxMat = new CheckBox { Name = "CheckBoxMat", Location = new Point(15, 22), Size = new Size(230, 22) };
            CheckBoxQuer = new CheckBox { Name = "CheckBoxQuer", Location = new Point(15, 46), Size = new Size(230, 22) };
            CheckBoxGes = new CheckBox { Name = "CheckBoxGes", Location = new Point(15, 70), Size = new Size(230, 22) };
            CheckBoxDet = new CheckBox { Name = "CheckBoxDet", Location = new Point(15, 94), Size = new Size(230, 22) };
            rbDetail_alle = new RadioButton { Name = "rbDetail_alle", Location = new Point(35, 118), Size = new Size(210, 22), Checked = true };
            rbDetail_wahlen = new RadioButton { Name = "rbDetail_wahlen", Location = new Point(35, 142), Size = new Size(120, 22) };
            btnAuswahlen = new Button { Name = "btnAuswahlen", Location = new Point(160, 140), Size = new Size(90, 25) };
            lblDetails = new Label { Name = "lblDetails", Location = new Point(15, 170), Size = new Size(235, 30) };
            GroupBox1.Controls.AddRange(new Control[] { CheckBoxMat, CheckBoxQuer, CheckBoxGes, CheckBoxDet, rbDetail_alle, rbDetail_wahlen, btnAuswahlen, lblDetails });

            GroupBoxLänge = new GroupBox { Name = "GroupBoxLänge", Location = new Point(12, 270), Size = new Size(260, 75) };
            RadioButtonL1 = new RadioButton { Name = "RadioButtonL1", Location = new Point(15, 20), Size = new Size(230, 22), Checked = true };
            RadioButtonL2 = new RadioButton { Name = "RadioButtonL2", Location = new Point(15, 44), Size = new Size(230, 22) };
            GroupBoxLänge.Controls.AddRange(new Control[] { RadioButtonL1, RadioButtonL2 });

            GroupBoxEH = new GroupBox { Name = "GroupBoxEH", Location = new Point(285, 60), Size = new Size(260, 180) };
            Label5 = new Label { Name = "Label5", Location = new Point(15, 28), Size = new Size(90, 20) };
            ComboBoxMD = new ComboBox { Name = "ComboBoxMD", Location = new Point(110, 25), Size = new Size(80, 21), DropDownStyle = ComboBoxStyle.DropDownList };
            ComboBoxMD.Items.AddRange(längen);
            TextBoxMD = new TextBox { Name = "TextBoxMD", Location = new Point(200, 25), Size = new Size(40, 20) };
            Label1 = new Label { Name = "Label1", Location = new Point(15, 58), Size = new Size(90, 20) };
            ComboBoxM = new ComboBox { Name = "ComboBoxM", Location = new Point(110, 55), Size = new Size(80, 21), DropDownStyle = ComboBoxStyle.DropDownList };
            ComboBoxM.Items.AddRange(längen);
            TextBoxM = new TextBox { Name = "TextBoxM", Location = new Point(200, 55), Size = new Size(40, 20) };
            Label2 = new Label { Name = "Label2", Location = new Point(15, 88), Size = new Size(90, 20) };
            ComboBoxM2 = new ComboBox { Name = "ComboBoxM2", Location = new Point(110, 85), Size = new Size(80, 21), DropDownStyle = ComboBoxStyle.DropDownList };
            ComboBoxM2.Items.AddRange(new object[] { "mm2", "cm2", "dm2", "m2", "in2", "feet2", "yards2" });
            TextBoxM2 = new TextBox { Name = "TextBoxM2", Location = new Point(200, 85), Size = new Size(40, 20) };
            Label3 = new Label { Name = "Label3", Location = new Point(15, 118), Size = new Size(90, 20) };
            ComboBoxM3 = new ComboBox { Name = "ComboBoxM3", Location = new Point(110, 115), Size = new Size(80, 21), DropDownStyle = ComboBoxStyle.DropDownList };
            ComboBoxM3.Items.AddRange(new object[] { "mm3", "cm3", "dm3", "m3", "in3", "feet3", "yards3" });
            TextBoxM3 = new TextBox { Name = "TextBoxM3", Location = new Point(200, 115), Size = new Size(40, 20) };
            Label4 = new Label { Name = "Label4", Location = new Point(15, 148), Size = new Size(90, 20) };
            ComboBoxKg = new ComboBox { Name = "ComboBoxKg", Location = new Point(110, 145), Size = new Size(80, 21), DropDownStyle = ComboBoxStyle.DropDownList };
            ComboBoxKg.Items.AddRange(new object[] { "kg", "dt", "t", "lbs" });
            TextBoxKg = new TextBox { Name = "TextBoxKg", Location = new Point(200, 145), Size = new Size(40, 20) };
            GroupBoxEH.Controls.AddRange(new Control[] { Label5, ComboBoxMD, TextBoxMD, Label1, ComboBoxM, TextBoxM, Label2, ComboBoxM2, TextBoxM2, Label3, ComboBoxM3, TextBoxM3, Label4, ComboBoxKg, TextBoxKg });

            LabelDemo = new Label { Name = "LabelDemo", Text = "DEMOVERSION", ForeColor = Color.Red, Font = new Font(Font, FontStyle.Bold), Location = new Point(285, 250), Size = new Size(260, 20), Visible = false };

            Panel4 = new Panel { Name = "Panel4", Dock = DockStyle.Bottom, Height = 45 };
            ProgressBarEx1 = new ProgressBar { Name = "ProgressBarEx1", Location = new Point(12, 11), Size = new Size(250, 23), Step = 1 };
            btnStart = new Button { Name = "btnStart", Text = "Start", Location = new Point(370, 10), Size = new Size(80, 25) };
            btnCancel = new Button { Name = "btnCancel", Location = new Point(460, 10), Size = new Size(80, 25) };
            Panel4.Controls.AddRange(new Control[] { ProgressBarEx1, btnStart, btnCancel });

            StatusStrip1 = new StatusStrip { Name = "StatusStrip1" };
            ToolStripStatusLabel1 = new ToolStripStatusLabel();
            StatusStrip1.Items.Add(ToolStripStatusLabel1);

            ClientSize = new Size(557, 430);
            Controls.AddRange(new Control[] { GroupBox1, GroupBoxLänge, GroupBoxEH, LabelDemo, Panel4, StatusStrip1, Panel3 });
            FormBorderStyle = FormBorderStyle.FixedDialog;
            MaximizeBox = false;
            StartPosition = FormStartPosition.CenterScreen;
            Name = "frmMain";
            Text = "Massenauszug";

            Timer1.Tick += Timer1_Tick;
            RadioButtonL1.CheckedChanged += RadioButtonL1_CheckedChanged;
            RadioButtonL2.CheckedChanged += RadioButtonL2_CheckedChanged;
            cbSprache.SelectedIndexChanged += cbSprache_SelectedIndexChanged;
            rbDetail_wahlen.CheckedChanged += rbDetail_wahlen_CheckedChanged;
            btnStart.Click += btnStart_Click;
            btnCancel.Click += btnCancel_Click;
            btnAuswahlen.Click += btnAuswahlen_Click;
            btnInfo.Click += btnInfo_Click;
            btnSupport.Click += btnSupport_Click;
        }
    }
}
