/*
 * Turns the host model's custom part folder tree into an outlined Excel details sheet, and also
 * handles the form's load, close, language texts and license test. TakeDetailsfromAxisVM resets
 * the per-level counters and starts AddSubfoldersinAxisVM at the root. That method recurses
 * depth-first into subfolders, lets AddPartInAxisVM write each part with its items, then groups
 * the rows it covered and passes its counts up to the parent level. rownumber, GliederungCurrent,
 * AccumulatedIndex and Numberofitemsaccumulated are shared form state, so the sheet and rownumber
 * must be set up before the walk starts. Load reads the first model, sets the language, runs
 * testLizenz and the update check, then fills the name lists, checkboxes and the parts tree.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Welravik.Apps.Core;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Excel = Microsoft.Office.Interop.Excel;

namespace DRAVOLIO
{
    public partial class frmMain : System.Windows.Forms.Form
    {
        #region " TakeDetailsfromAxisVM "

        // TakeDetailsfromAxisVM
        public void TakeDetailsfromAxisVM(AxisVM.AxisVMCustomParts Parts)
        {
            // One counter per outline level from 0 to depth, rebuilt on every run so counts from
            // an earlier take-off do not carry over. depth must be at least the deepest folder
            // nesting, because GliederungCurrent indexes these arrays directly.
            AccumulatedIndex = new int[depth + 1];
            Numberofitemsaccumulated = new int[depth + 1];
            var Folder = Parts.get_CustomPartFolders();

            // Level 0 is the root, so the root's direct subfolders are written with indent 1.
            GliederungCurrent = 0;

            // A root with neither subfolders nor parts writes no row and makes no group; the
            // non-short-circuit | evaluates both counts either way.
            if (Folder.get_SublevelCount() > 0 | Folder.get_PartItemsCount() > 0)
                AddSubfoldersinAxisVM(Folder, Folder.get_SublevelCount());
        }

        #endregion
        #region " AddSubfoldersinAxisVM "

        /// <summary>
        /// Writes one heading row per direct subfolder, recursing into each non-empty one, then the
        /// folder's own parts. HowMany is the subfolder count, and the host's 1-based indices run
        /// from 1 to HowMany.
        /// </summary>
        public void AddSubfoldersinAxisVM(AxisVM.AxisVMCustomPartFolder Folder, int HowMany)
        {
            if (Folder.get_SublevelCount() > 0)
            {
                // Subfolder headings sit one outline level below this folder. The matching
                // decrement after the loop restores the level before the parts and the grouping
                // below use it.
                GliederungCurrent = checked(GliederungCurrent + 1);
                int I = 1;
                while (I <= HowMany)
                {
                    TabellenachDetails.Cells[rownumber, 1].Value = Folder.get_SubFolder(I).get_Name();

                    Formatüberschrift1(TabellenachDetails.Range[TabellenachDetails.Cells[rownumber, 1], TabellenachDetails.Cells[rownumber, 9]]);

                    TabellenachDetails.Cells[rownumber, 1].IndentLevel = (double)GliederungCurrent;
                    rownumber = checked(rownumber + 1);

                    // Recursing right after the heading keeps each subfolder's own rows directly
                    // beneath it.
                    if (Folder.get_SubFolder(I).get_SublevelCount() > 0 | Folder.get_SubFolder(I).get_PartItemsCount() > 0)
                        AddSubfoldersinAxisVM(Folder.get_SubFolder(I), Folder.get_SubFolder(I).get_SublevelCount());

                    checked { ++I; }
                }
                GliederungCurrent = checked(GliederungCurrent - 1);
            }

            // Parts are written after all subfolder rows, one indent deeper than the current
            // level.
            if (Folder.get_PartItemsCount() > 0)
                AddPartInAxisVM(Folder, Folder.get_PartItemsCount());

            // Counts one heading row per direct part and per direct subfolder at this level. Item
            // rows are counted separately in Numberofitemsaccumulated by AddPartInAxisVM.
            AccumulatedIndex[GliederungCurrent] = checked(AccumulatedIndex[GliederungCurrent] + Folder.get_PartItemsCount() + Folder.get_SublevelCount());

            // Puts the outline's expand button on the heading row above each group rather than
            // below it.
            TabellenachDetails.Outline.SummaryRow = Excel.XlSummaryRow.xlSummaryAbove;

            // Groups the rows from the last written one back by the heading rows plus item rows
            // counted at this level. For example, rownumber 20, AccumulatedIndex 2 and 6 items
            // give the range "19:12".
            TabellenachDetails.Rows[checked(rownumber - 1).ToString() + ":" +
                checked(rownumber - AccumulatedIndex[GliederungCurrent] - Numberofitemsaccumulated[GliederungCurrent]).ToString()].group();

            // Except at level 0 and at the last array index, this level's totals are added to the
            // parent level and zeroed. That way the parent's group, made later, also spans all
            // rows of its subfolders.
            if (!(GliederungCurrent == AccumulatedIndex.GetUpperBound(0)) & GliederungCurrent != 0)
            {
                checked
                {
                    AccumulatedIndex[GliederungCurrent - 1] = AccumulatedIndex[GliederungCurrent - 1] + AccumulatedIndex[GliederungCurrent];
                }
                AccumulatedIndex[GliederungCurrent] = 0;
                checked
                {
                    Numberofitemsaccumulated[GliederungCurrent - 1] = Numberofitemsaccumulated[GliederungCurrent - 1] + Numberofitemsaccumulated[GliederungCurrent];
                }
                Numberofitemsaccumulated[GliederungCurrent] = 0;
            }
        }

        #endregion
        #region " AddPartinAxisVM "

        /// <summary>
        /// Writes a heading row for each of the folder's HowMany parts, naming each part by its id
        /// through the model's custom parts, then that part's item rows through WriteItemsinExcel.
        /// </summary>
        public void AddPartInAxisVM(AxisVM.AxisVMCustomPartFolder Folder, int HowMany)
        {
            int J;
            AxisVM.AxisVMCustomParts Parts;

            Parts = AxisModel.CustomParts;

            checked
            {
                J = 1;
            }

            while (J <= HowMany)
            {
                TabellenachDetails.Cells[rownumber, 1].Value = Parts.get_Name(Folder.get_PartId(J));

                Formatüberschrift2(TabellenachDetails.Range[TabellenachDetails.Cells[rownumber, 1], TabellenachDetails.Cells[rownumber, 9]]);

                // Parts are indented one level deeper than subfolder headings at the same
                // GliederungCurrent.
                TabellenachDetails.Cells[rownumber, 1].IndentLevel = (double)checked(GliederungCurrent + 1);
                rownumber = checked(rownumber + 1);

                // Called after the increment so the item rows start below the part heading.
                WriteItemsinExcel(Folder.get_PartId(J));

                // Numberofitems is read after WriteItemsinExcel returns and added to this level's
                // item count, which the group range uses.
                Numberofitemsaccumulated[GliederungCurrent] = checked(Numberofitemsaccumulated[GliederungCurrent] + Numberofitems);

                checked
                {
                    ++J;
                }
            }
        }

        #endregion

        #region " Close "

        /// <summary>
        /// Excel is made visible before Quit is called, then the reference is dropped. The host
        /// application is made visible again before its reference is cleared.
        /// </summary>
        private void frmMain_FormClosed(object sender, FormClosedEventArgs e)
        {
            if ((object)ApExcel != null)
            {
                ApExcel.Visible = true;
                ApExcel.Quit();
                ApExcel = null;
            }

            if (fAxApp != null)
            {
                fAxApp.Visible = AxisVM.ELongBoolean.lbTrue;

                fAxApp = null;
            }
        }

        #endregion
        #region " Load "

        // Load
        public void frmMain_Load(object sender, System.EventArgs e)
        {
            UIHelper.ApplyTheme(this);

            Text = STR_PRG_ID;

            // fAxApp is set by the ShowDialog overload before the form loads. The first model
            // (host collections start at 1) supplies the settings and all model data read below.
            AxisModels = fAxApp.Models;
            AxisModel = AxisModels[1];
            AxisSettings = AxisModel.Settings;

            RadioButtonL1.Select();

            LanguageinAxis = AxisSettings.ProgramLanguage;

            // Maps the host's program language to an entry of cbSprache, and any other language
            // selects index 1. When the index changes, cbSprache_SelectedIndexChanged sets
            // ResourceLanguage and loads the texts.
            if (LanguageinAxis == AxisVM.ELanguage.lngHungarian)
                cbSprache.SelectedIndex = 0;
            else if (LanguageinAxis == AxisVM.ELanguage.lngPolish)
                cbSprache.SelectedIndex = 2;
            else if (LanguageinAxis == AxisVM.ELanguage.lngFrench)
                cbSprache.SelectedIndex = 3;
            else if (LanguageinAxis == AxisVM.ELanguage.lngItalian)
                cbSprache.SelectedIndex = 4;
            else if (LanguageinAxis == AxisVM.ELanguage.lngRussian)
                cbSprache.SelectedIndex = 5;
            else if (LanguageinAxis == AxisVM.ELanguage.lngSlovakian)
                cbSprache.SelectedIndex = 6;
            else
                cbSprache.SelectedIndex = 1;

            // Check Version
            AxisVMPath = System.IO.Path.GetDirectoryName(fAxApp.FullExePath);

            // Runs after AxisVMPath is set because the license check looks in its Plugins folder.
            // It sets DEMOVERSION and, on the checked path, Dongle and Lizenznehmer, which are
            // used below.
            testLizenz();

            // The first two characters of the host version, such as "15", are later converted to
            // an integer for the update check.
            AxisVMVersion = fAxApp.Version.Substring(0, 2);


            // Update start
            var MeinUpdate = new ModulInfo() { ModulName = Modul, InstallierteVersion = new VersionInfo(Version, SubVersion, Release) };

            // The update check only runs when CheckOnStart returns true for the Plugins folder.
            bool bStart = WelravikUpdater.CheckOnStart(AxisVMPath + @"\Plugins\");

            if (bStart)
            {
                // The language argument is ResourceLanguage with every character other than
                // letters and spaces removed, which drops its leading underscore.
                var UpdateResult = WelravikUpdater.RunUpdateCheck(new System.Collections.Generic.List<ModulInfo> { MeinUpdate },
                                          Conversions.ToInteger(AxisVMVersion),
                                          Lizenznehmer, Dongle,
                                          AxisVMPath + @"\Plugins\", true,
                                          System.Text.RegularExpressions.Regex.Replace(ResourceLanguage, @"[^a-zA-Z ]", string.Empty));

                // When the updater reports an update, the form closes and nothing further is set
                // up.
                if (UpdateResult == EUpdaterResult.urUpdate)
                {
                    Close();
                    return;
                }
            }
            // Update ende



            // TESTVERSION??
            if (DEMOVERSION == true)
            {
                // The demo title is the localized mask name plus a marker, and the demo label is
                // shown.
                Text = My.Resources.Resources.ResourceManager.GetString("MaskName" + ResourceLanguage) + "  DEMOVERSION";
                LabelDemo.Visible = true;
            }
            else
            {
                LabelDemo.Visible = false;
            }

            // Starts the fade-in that Timer1_Tick performs.
            Timer1.Start();

            ComboBoxMD.SelectedIndex = 0;
            ComboBoxM.SelectedIndex = 3;
            ComboBoxM2.SelectedIndex = 3;
            ComboBoxM3.SelectedIndex = 3;
            ComboBoxKg.SelectedIndex = 0;

            TextBoxMD.Text = "0";
            TextBoxM.Text = "2";
            TextBoxM2.Text = "2";
            TextBoxM3.Text = "3";
            TextBoxKg.Text = "1";

            // take all Part
            AxisSurfaces = AxisModel.Surfaces;
            AxisNodes = AxisModel.Nodes;
            AxisLines = AxisModel.Lines;

            AxisCrossSections = AxisModel.CrossSections;
            NumberofCrossSections = AxisCrossSections.Count;
            // Each array is one longer than the count and filled from index 1, matching the host's
            // 1-based collections, so index 0 stays null. Array.Sort places null first, so three
            // names end as [null, a, b, c] and the names remain at 1 to count.
            NameofCrossSections = new string[NumberofCrossSections + 1];
            for (helper = 1; helper <= NumberofCrossSections; ++helper)
                NameofCrossSections[helper] = AxisCrossSections[helper].Name;
            Array.Sort(NameofCrossSections);

            AxisMaterials = AxisModel.Materials;
            NumberofMaterials = AxisMaterials.Count;
            NameofMaterials = new string[NumberofMaterials + 1];
            for (helper = 1; helper <= NumberofMaterials; ++helper)
                NameofMaterials[helper] = AxisMaterials[helper].Name;
            Array.Sort(NameofMaterials);

            AxisParts = AxisModel.CustomParts;
            NumberofParts = AxisParts.get_PartCount();
            NameofParts = new string[NumberofParts + 1];
            for (helper = 1; helper <= NumberofParts; ++helper)
                NameofParts[helper] = AxisParts.get_Name(helper);
            Array.Sort(NameofParts);

            AxisStoreys = AxisModel.Storeys;
            NumberofStoreys = AxisStoreys.Count;

            // set checkboxes
            if (NumberofCrossSections == 0L)
            {
                // Each take-off category is unchecked and locked when the model has nothing of
                // that kind, and checked and enabled otherwise.
                CheckBoxQuer.Checked = false;
                CheckBoxQuer.Enabled = false;
            }
            else
            {
                CheckBoxQuer.Checked = true;
                CheckBoxQuer.Enabled = true;
            }

            if (NumberofMaterials == 0)
            {
                CheckBoxMat.Checked = false;
                CheckBoxMat.Enabled = false;
            }
            else
            {
                CheckBoxMat.Checked = true;
                CheckBoxMat.Enabled = true;
            }

            if (NumberofStoreys == 0L)
            {
                CheckBoxGes.Checked = false;
                CheckBoxGes.Enabled = false;
            }
            else
            {
                CheckBoxGes.Checked = true;
                CheckBoxGes.Enabled = true;
            }

            if (NumberofParts == 0L)
            {
                CheckBoxDet.Checked = false;
                CheckBoxDet.Enabled = false;
            }
            else
            {
                CheckBoxDet.Checked = true;
                CheckBoxDet.Enabled = true;
            }

            // EffLänge follows the radio button selected earlier in this method.
            if (RadioButtonL1.Checked)
                EffLänge = true;
            else if (RadioButtonL2.Checked)
                EffLänge = false;

            // Start stays disabled while a detail take-off with hand-picked details has no valid
            // selection; btnAuswahlen_Click enables it again.
            if ((CheckBoxDet.Checked & rbDetail_wahlen.Checked) & !SelectedPartsOk)
                btnStart.Enabled = false;
            else
            {
                btnStart.Enabled = true;
            }
            // Fills the selection dialog's tree with the model's custom parts, for use when
            // details are chosen by hand.
            FillTreeView(Parts_treeview.TreeView1, AxisParts);
        }

        #endregion
        #region " Tick "

        // Tick
        private void Timer1_Tick(object sender, System.EventArgs e)
        {
            // Fades the form in by one percent per tick, and the timer stops once Opacity reads
            // exactly 1.
            Opacity += 0.01d;

            if (Opacity == 1d)
                Timer1.Stop();
        }

        #endregion
        #region " CheckedChanged "

        private void RadioButtonL1_CheckedChanged(object sender, System.EventArgs e)
        {
            // Each handler sets the length mode flag together with its matching localized message.
            EffLänge = true;
            LängeMsg = My.Resources.Resources.ResourceManager.GetString("txt_Längemsg" + ResourceLanguage);
        }

        private void RadioButtonL2_CheckedChanged(object sender, System.EventArgs e)
        {
            EffLänge = false;
            LängeMsg = My.Resources.Resources.ResourceManager.GetString("txt_Längemsg2" + ResourceLanguage);
        }
        #endregion

        #region " Texte_Load "

        /// <summary>
        /// Applies the localized captions for the current ResourceLanguage. Zeile records how far
        /// it got, and SetProjectError passes it on as Err().Erl, so the error box names the last
        /// step reached.
        /// </summary>
        private void Texte_Load()
        {
            int Zeile = 0;
            try
            {
                // The selection is saved here and written back at the end with ComeFromTxtChange
                // set. This stops the resulting SelectedIndexChanged from calling Texte_Load
                // again.
                SelSprache = cbSprache.SelectedIndex;

                Text = My.Resources.Resources.ResourceManager.GetString("MaskName" + ResourceLanguage);
                Zeile = 1;
                GroupBox1.Text = My.Resources.Resources.ResourceManager.GetString("gb_Gliederung" + ResourceLanguage);
                Zeile = 2;
                CheckBoxMat.Text = My.Resources.Resources.ResourceManager.GetString("cb_NachMaterialien" + ResourceLanguage);
                Zeile = 3;
                CheckBoxQuer.Text = My.Resources.Resources.ResourceManager.GetString("cb_NachQuerschnitten" + ResourceLanguage);
                Zeile = 4;
                CheckBoxGes.Text = My.Resources.Resources.ResourceManager.GetString("cb_NachGeschossen" + ResourceLanguage);
                CheckBoxDet.Text = My.Resources.Resources.ResourceManager.GetString("cb_NachDetails" + ResourceLanguage);

                Zeile = 5;
                GroupBoxLänge.Text = My.Resources.Resources.ResourceManager.GetString("cb_Stutzenlänge" + ResourceLanguage);
                Zeile = 6;
                RadioButtonL1.Text = My.Resources.Resources.ResourceManager.GetString("rb_Effektiv" + ResourceLanguage);
                Zeile = 7;
                RadioButtonL2.Text = My.Resources.Resources.ResourceManager.GetString("rb_WieimModell" + ResourceLanguage);

                Zeile = 8;
                GroupBoxEH.Text = My.Resources.Resources.ResourceManager.GetString("gb_Einheiten" + ResourceLanguage) + "   " + My.Resources.Resources.ResourceManager.GetString("lbl_Einheiten" + ResourceLanguage);

                Zeile = 10;
                Label5.Text = My.Resources.Resources.ResourceManager.GetString("lbl_Dicke" + ResourceLanguage);
                Zeile = 11;
                Label1.Text = My.Resources.Resources.ResourceManager.GetString("lbl_Länge" + ResourceLanguage);
                Zeile = 12;
                Label2.Text = My.Resources.Resources.ResourceManager.GetString("lbl_Oberfläche" + ResourceLanguage);
                Zeile = 13;
                Label3.Text = My.Resources.Resources.ResourceManager.GetString("lbl_Volumen" + ResourceLanguage);
                Zeile = 14;
                Label4.Text = My.Resources.Resources.ResourceManager.GetString("lbl_Gewicht" + ResourceLanguage);

                Zeile = 15;
                btnCancel.Text = My.Resources.Resources.ResourceManager.GetString("btn_Cancel" + ResourceLanguage);
                btnAuswahlen.Text = My.Resources.Resources.ResourceManager.GetString("txt_Auswählen" + ResourceLanguage);

                rbDetail_alle.Text = My.Resources.Resources.ResourceManager.GetString("rb_Alle_details" + ResourceLanguage);
                rbDetail_wahlen.Text = My.Resources.Resources.ResourceManager.GetString("rb_Details_wahlen" + ResourceLanguage);

                // With all details chosen, the selection button is hidden and disabled; otherwise
                // it is shown so parts can be picked.
                if (rbDetail_alle.Checked)
                {
                    lblDetails.Text = My.Resources.Resources.ResourceManager.GetString("txt_Alle_details" + ResourceLanguage);
                    btnAuswahlen.Visible = false;
                    btnAuswahlen.Enabled = false;
                }
                else
                {
                    lblDetails.Text = My.Resources.Resources.ResourceManager.GetString("txt_Detail_wahlen" + ResourceLanguage);
                    btnAuswahlen.Visible = true;
                    btnAuswahlen.Enabled = true;
                }

                // Applies the same Start rule as the form load.
                if (CheckBoxDet.Checked & rbDetail_wahlen.Checked & !SelectedPartsOk)
                    btnStart.Enabled = false;
                else
                    btnStart.Enabled = true;

                Zeile = 21;
                ComeFromTxtChange = true;

                Zeile = 22;
                cbSprache.SelectedIndex = SelSprache;
                Zeile = 23;
                ComeFromTxtChange = false;
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex, Zeile);
                Interaction.MsgBox("Error Number: " + Conversions.ToString(Information.Err().Number) + "\r\n" + "With The Description ->> " + Information.Err().Description + "\r\n" + "Line: " + Information.Err().Erl.ToString(), MsgBoxStyle.OkOnly, null);
                ProjectData.ClearProjectError();
            }
        }

        private void cbSprache_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            // The suffix is appended to every resource key, for example "MaskName" plus "_" plus
            // the selected item.
            ResourceLanguage = "_" + cbSprache.SelectedItem;

            // Skipped while Texte_Load itself restores the selection.
            if (!ComeFromTxtChange)
                Texte_Load();
        }

        #endregion

        #region " Lizenz "

        /// <summary>
        /// Reads a license array from the host catalog and decides DEMOVERSION from it.
        /// </summary>
        public void testLizenz()
        {
            AxisVM.AxisVMCatalog Catalog;
            Array License = null;

            Catalog = fAxApp.Catalog;
            // GetMaterialNames is called with a fixed design code value. Its output array License
            // is read below by late-bound index.
            long nRetVal = Catalog.GetMaterialNames(unchecked((AxisVM.ENationalDesignCode)(-84542731)), out License);

            // When element 3 equals 3 or 4, DEMOVERSION is cleared and the host version and bundle
            // checks are skipped, so Dongle and Lizenznehmer keep their prior values.
            if (Operators.ConditionalCompareObjectEqual(NewLateBinding.LateIndexGet(License, new object[] { 3 }, null), 3, false) | Operators.ConditionalCompareObjectEqual(NewLateBinding.LateIndexGet(License, new object[] { 3 }, null), 4, false))
                DEMOVERSION = false;   // No user restrictions for these versions
            else
            {

                // Versioncheck
                if (Conversions.ToInteger(fAxApp.Version.Substring(0, 2)) < 15)
                {
                    // For hosts whose major version is below 15, an error message is shown, the
                    // host is told to close when its last reference is released, and the form
                    // closes.
                    Interaction.MsgBox(My.Resources.Resources.ResourceManager.GetString("Fehler_AxisVMVersion" + ResourceLanguage), MsgBoxStyle.OkOnly, null);
                    fAxApp.CloseOnLastReleased = AxisVM.ELongBoolean.lbTrue;
                    Close();
                    return;
                }


                // Elements 1 and 2 supply the dongle number and licensee passed to the license and
                // update checks.
                Dongle = Conversions.ToInteger(NewLateBinding.LateIndexGet(License, new object[] { 1 }, null));
                Lizenznehmer = Conversions.ToString(NewLateBinding.LateIndexGet(License, new object[] { 2 }, null));

                // Licence start (Bundlecheck)
                bool bOk = LicenseCheck.IsLicenseOK(Dongle, Modul, Version, AxisVMPath + @"\Plugins");

                if (bOk == true)
                    DEMOVERSION = false;
                else
                {
                    DEMOVERSION = true;
                }
                // Licence Ende
            }
        }
        #endregion
    }
}
