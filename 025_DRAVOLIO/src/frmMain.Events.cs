/*
 * Starts the plug-in from the host, shows the demo notice, writes the take-off workbook when Start
 * is pressed and handles the remaining buttons. The ShowDialog overload stores the host
 * application before Load runs. btnStart_Click then uses the model and part data that Load
 * prepared, and either walks the whole folder tree through TakeDetailsfromAxisVM or lists the
 * parts chosen in the tree dialog.
 */
using System;
using System.Windows.Forms;
using AxisVM;
using Welravik.Apps.Core;
using Excel = Microsoft.Office.Interop.Excel;

namespace DRAVOLIO
{
    public partial class frmMain : Form
    {
        // The plug-in's start: the host's application is handed over before the form loads.
        public DialogResult ShowDialog(bool fgRunFromDLL, AxisVMApplication iAxisVMApp)
        {
            // Stored before the base ShowDialog because frmMain_Load, raised inside it, reads
            // fAxApp.
            _fgRunFromDLL = fgRunFromDLL;
            fAxApp = iAxisVMApp;
            return ShowDialog();
        }

        private void frmMain_Shown(object sender, EventArgs e)
        {
            // Once the form is visible, the demo notice is shown modally in the current language.
            if (DEMOVERSION)
            {
                fakemsgboxx.ResEnd = ResourceLanguage;
                fakemsgboxx.ShowDialog(this);
            }
        }

        // Writes the take-off into a new Excel workbook: a cover sheet and, broken down by details, the details sheet.
        private void btnStart_Click(object sender, EventArgs e)
        {
            // Empty keys map to empty text, which leaves the header of column B blank.
            Func<string, string> Res = key => key == "" ? "" : My.Resources.Resources.ResourceManager.GetString(key + ResourceLanguage);
            AxisDomains = AxisModel.Domains;
            AxisMembers = AxisModel.Members;
            ApExcel = new Excel.Application();
            var Mappe = ApExcel.Workbooks.Add();
            Deckblatt = Mappe.Worksheets[1];
            Deckblatt.Cells[1, 1].Value = Res("MaskName");
            if (CheckBoxDet.Checked)
            {
                TabellenachDetails = Mappe.Worksheets.Add(After: Deckblatt);
                TabellenachDetails.Name = Res("txt_Details");
                TabellenachDetails.Cells[1, 1].Value = Res("txt_GliederungnachDetails");
                string[] Kopf = { "txt_Details", "", "txt_AnzahlElemente", "txt_Gesamtlänge", "lbl_Oberfläche", "lbl_Öffnungen", "lbl_Leibung", "lbl_Volumen", "lbl_Gewicht" };
                for (int k = 0; k < Kopf.Length; k++)
                    TabellenachDetails.Cells[3, k + 1].Value = Res(Kopf[k]);
                FormatüberschriftTabelle(TabellenachDetails.Range["A1:I1"]);
                Formatüberschrift2Tabelle(TabellenachDetails.Range["A3:I3"]);
                rownumber = 4;
                ProgressBarEx1.Maximum = (int)NumberofParts;
                // All details keep the folder outline. Chosen details are written flat, each as a
                // heading row plus its items, without grouping.
                if (rbDetail_alle.Checked)
                    TakeDetailsfromAxisVM(AxisParts);
                else
                    for (int k = 0; k < SelectedPartsIDinTreeview.Length; k++)
                    {
                        TabellenachDetails.Cells[rownumber, 1].Value = SelectedPartsinTreeview[k];
                        Formatüberschrift2(TabellenachDetails.Range[TabellenachDetails.Cells[rownumber, 1], TabellenachDetails.Cells[rownumber, 9]]);
                        rownumber = rownumber + 1;
                        WriteItemsinExcel(SelectedPartsIDinTreeview[k]);
                    }
                // Stops before formatting if ApExcel has been set to null, as frmMain_FormClosed
                // does.
                if (ApExcel == null)
                    return;
                // rownumber points one past the last written row, so a value of 25 formats
                // "D4:I24".
                FormatCellValue(TabellenachDetails.Range["D4:I" + (rownumber - 1)]);
                FormatColumnWidth(TabellenachDetails);
            }
            FormatColumnWidthDeckblatt(Deckblatt);
            ApExcel.Visible = true;
        }

        // In the demo version the take-off of a detail stops at this row, which says so.
        private bool RowCheckDemo(int Zeile, dynamic Tabelle)
        {
            Tabelle.Cells[Zeile, 1].Value = "DEMOVERSION";
            return true;
        }

        private void rbDetail_wahlen_CheckedChanged(object sender, EventArgs e)
        {
            Texte_Load();
        }

        private void btnAuswahlen_Click(object sender, EventArgs e)
        {
            Parts_treeview.ShowDialog(this);
            // Start becomes available only when the dialog leaves a valid selection.
            btnStart.Enabled = SelectedPartsOk;
        }

        private void btnCancel_Click(object sender, EventArgs e)
        {
            Close();
        }

        private void btnInfo_Click(object sender, EventArgs e)
        {
            AppInfo.ShowInfo(this, STR_PRG_ID, System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString(), "", fAxApp.FullExePath, DEMOVERSION);
        }

        private void btnSupport_Click(object sender, EventArgs e)
        {
            System.Diagnostics.Process.Start(AppsResourceManager.GetSupportLink());
        }
    }
}
