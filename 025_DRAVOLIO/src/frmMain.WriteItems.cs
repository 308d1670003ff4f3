/*
 * Writes the structural items of one AxisVM part into the detail worksheet and adds a summary
 * entry for the part to the cover sheet. Each domain (wall, slab or other surface) and each beam,
 * rib or truss line in the part becomes one row. A row holds a category label, a count, length,
 * surface, hole area, hole perimeter, volume and weight. Rows whose column-2 text is equal are
 * then merged by summing their figures. The method relies on the form's shared rownumber cursor
 * and Numberofitems counter, and on a row directly above the first item row; that row's column 3
 * receives the part's total count and its column 1 is copied to the cover sheet. Any exception
 * reports the last ErrorLine marker, quits Excel and closes the form.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Excel = Microsoft.Office.Interop.Excel;

namespace DRAVOLIO
{
    public partial class frmMain : Form
    {
        /// <summary>
        /// Rows are written from the current rownumber onward. On normal return, if any items were
        /// written, rownumber is one past the last filled cell in column B, and Numberofitems holds
        /// the number of rows left after merging.
        /// </summary>
        public void WriteItemsinExcel(int PartID)
        {
            // Reused for every domain and filled by GetSurfaceAttr, which supplies the material id
            // and thickness used below.
            AxisVM.RSurfaceAttr DomainSurfaceAttr = default(AxisVM.RSurfaceAttr);
            // Declared outside the loop, so a line whose member type matches none of the three
            // data calls keeps the material and cross-section ids of the previous line item; both
            // start at 0.
            int iMaterial = 0, iDim1 = 0, iDim2;
            // ErrorLine is a progress marker, not a result. It is updated before risky steps so
            // the catch block can report where the failure happened.
            int ErrorLine = 10;
            // Clears the VB error state, so Err in the catch block reflects only a failure inside
            // this call.
            ProjectData.ClearProjectError();

            try
            {
                long Err;
                double TrussPreTension;
                Array PartAssignment = null;
                ErrorLine = 15;
                // The loop below reads entries from index 1 to the upper bound. Each entry is late
                // bound and exposes itemtype and id.
                Err = AxisParts.GetPart(PartID, ref PartAssignment);
                ErrorLine = 16;
                ProgressBarEx1.PerformStep();
                ToolStripStatusLabel1.Text = DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_GliederungnachDetails" + ResourceLanguage) + " - " + AxisParts.get_Name(PartID);
                int i = 1;
                // Numberofitems counts the rows written for this part, so rownumber -
                // Numberofitems up to rownumber - 1 locates them later.
                Numberofitems = 0;

                ErrorLine = 12345;
                while (i <= Information.UBound(PartAssignment, 1))
                {
                    ErrorLine = 23451;
                    object PartItem = PartAssignment.GetValue(i);
                    // Properties are read by late binding, so a missing member fails only at run
                    // time and lands in the catch block.
                    object ItemType = NewLateBinding.LateGet(PartItem, null, "itemtype", new object[0], null, null, null);
                    int ItemId = Conversions.ToInteger(NewLateBinding.LateGet(PartItem, null, "id", new object[0], null, null, null));

                    // Only domains and lines are handled; any other item type writes no row but
                    // still advances i.
                    if (Operators.ConditionalCompareObjectEqual(ItemType, AxisVM.EPartItemType.pitDomain, false))
                    {
                        SurfaceAttr = default(AxisVM.RSurfaceAttr);
                        AxisVM.IAxisVMDomain Domain = AxisDomains[ItemId];
                        Err = Domain.GetSurfaceAttr(ref DomainSurfaceAttr);
                        ErrorLine = 23452;
                        // The wall, slab and other-type tests are independent ifs. If more than
                        // one flag is set, the last matching branch's label, formatting and column
                        // 4 value stand.
                        if (Domain.IsWall != AxisVM.ELongBoolean.lbFalse)
                        {
                            ErrorLine = 23453;
                            TabellenachDetails.Cells[rownumber, 2].Value = DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_Wände" + ResourceLanguage);

                            // Column 2 is formatted with the material name and the thickness as a
                            // decimal, and column 4 gets the length from GetWallLength.
                            FormatCellValueLangundDickeinDetails((Excel.Range)TabellenachDetails.Cells[rownumber, 2], AxisMaterials[DomainSurfaceAttr.MaterialId].Name, System.Convert.ToDecimal(DomainSurfaceAttr.Thickness), "");

                            ErrorLine = 23454;
                            TabellenachDetails.Cells[rownumber, 4].Value = GetWallLength(AxisDomains[ItemId]);
                        }

                        ErrorLine = 23456;
                        if (Domain.IsSlab != AxisVM.ELongBoolean.lbFalse)
                        {
                            // A slab with an elastic foundation gets the txt_Bodenplatten label,
                            // otherwise txt_Decken.
                            if (Domain.ElasticFoundationExists == AxisVM.ELongBoolean.lbFalse)
                            {
                                TabellenachDetails.Cells[rownumber, 2].Value = DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_Decken" + ResourceLanguage);
                            }
                            else
                            {
                                TabellenachDetails.Cells[rownumber, 2].Value = DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_Bodenplatten" + ResourceLanguage);
                            }

                            ErrorLine = 23457;
                            FormatCellValueLangundDickeinDetails((Excel.Range)TabellenachDetails.Cells[rownumber, 2], AxisMaterials[DomainSurfaceAttr.MaterialId].Name, System.Convert.ToDecimal(DomainSurfaceAttr.Thickness), "");
                            // Slabs and other surfaces get no length, so column 4 is 0.
                            TabellenachDetails.Cells[rownumber, 4].Value = 0;

                            ErrorLine = 23458;
                        }

                        ErrorLine = 23459;
                        if (Domain.IsOtherType != AxisVM.ELongBoolean.lbFalse)
                        {
                            ErrorLine = 34510;
                            TabellenachDetails.Cells[rownumber, 2].Value = DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_WeitereFlächen" + ResourceLanguage);

                            FormatCellValueLangundDickeinDetails((Excel.Range)TabellenachDetails.Cells[rownumber, 2], AxisMaterials[DomainSurfaceAttr.MaterialId].Name, System.Convert.ToDecimal(DomainSurfaceAttr.Thickness), "");
                            TabellenachDetails.Cells[rownumber, 4].Value = 0;
                        }

                        // Column 3 is a piece count of 1 per row, so after merging it shows how
                        // many items share a label.
                        TabellenachDetails.Cells[rownumber, 3].Value = 1;
                        ErrorLine = 34511;
                        TabellenachDetails.Cells[rownumber, 5].Value = Domain.Area;
                        int Index = 0;

                        // Column 6 adds each hole's area (holes numbered from 1) onto the cell's
                        // current value. With no holes the cell is left untouched; holes of 2.0
                        // and 0.5 on an empty cell give 2.5.
                        while (Index != Domain.HoleCount)
                        {
                            TabellenachDetails.Cells[rownumber, 6].Value = Operators.AddObject(TabellenachDetails.Cells[rownumber, 6].Value, Domain.get_HoleArea(Index + 1));
                            Index = Index + 1;
                        }

                        Array OuterArray = Domain.ContourLines;

                        Index = 0;
                        while (Index != Domain.HoleCount)
                        {
                            // For each hole, column 7 sums the lengths of its lines for which
                            // Array.IndexOf in ContourLines returns 0 or less. A hole line that is
                            // found in the outer contour array is not counted.
                            Array CurrArray = Domain.get_HoleLines(Index + 1);
                            int j = 1;
                            while (j <= Information.UBound(CurrArray, 1))
                            {
                                if (Array.IndexOf(OuterArray, CurrArray.GetValue(j)) <= 0)
                                {
                                    TabellenachDetails.Cells[rownumber, 7].Value = Operators.AddObject(TabellenachDetails.Cells[rownumber, 7].Value, AxisLines[Conversions.ToInteger(CurrArray.GetValue(j))].Length);
                                }

                                j += 1;
                            }

                            Index += 1;
                        }

                        ErrorLine = 34512;
                        TabellenachDetails.Cells[rownumber, 8].Value = Domain.Volume;
                        ErrorLine = 34513;
                        TabellenachDetails.Cells[rownumber, 9].Value = Domain.Weight;
                        // Moves the cursor and counter on, then formats the next, still empty row
                        // across columns 1 to 9 with Formatüberschrift3.
                        rownumber = rownumber + 1;
                        Numberofitems = Numberofitems + 1;
                        Formatüberschrift3(TabellenachDetails.Range[TabellenachDetails.Cells[rownumber, 1], TabellenachDetails.Cells[rownumber, 9]]);
                    }
                    else if (Operators.ConditionalCompareObjectEqual(ItemType, AxisVM.EPartItemType.pitLine, false))
                    {
                        ErrorLine = 34514;
                        AxisVM.IAxisVMLine PartLine = AxisLines[ItemId];
                        // Only beam, rib and truss lines produce a row. The non-short-circuit |
                        // evaluates all three comparisons.
                        if (PartLine.LineType == AxisVM.ELineType.ltBeam | PartLine.LineType == AxisVM.ELineType.ltRib | PartLine.LineType == AxisVM.ELineType.ltTruss)
                        {
                            ErrorLine = 34515;
                            // As with domains, a later flag overwrites the label if several are
                            // set.
                            if (PartLine.IsBeam != AxisVM.ELongBoolean.lbFalse)
                            {
                                TabellenachDetails.Cells[rownumber, 2].Value = DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_Riegel" + ResourceLanguage);
                            }

                            ErrorLine = 34516;
                            if (PartLine.IsColumn != AxisVM.ELongBoolean.lbFalse)
                            {
                                TabellenachDetails.Cells[rownumber, 2].Value = DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_Stützen" + ResourceLanguage);
                            }

                            ErrorLine = 34517;
                            if (PartLine.IsOtherType != AxisVM.ELongBoolean.lbFalse)
                            {
                                TabellenachDetails.Cells[rownumber, 2].Value = DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_WeitereLinien" + ResourceLanguage);
                            }

                            ErrorLine = 34518;
                            TabellenachDetails.Cells[rownumber, 4].Value = PartLine.Length;

                            ErrorLine = 34519;
                            // Material and cross-section come from the member that owns the line
                            // (MemberID). iDim1 is used as the cross-section index for every
                            // member type. Exc and TrussType only receive outputs that are not
                            // used here.
                            AxisVM.IAxisVMMember PartMember = AxisMembers[PartLine.MemberID];
                            if (PartMember.MemberType == AxisVM.ELineType.ltBeam)
                            {
                                ErrorLine = 34521;
                                Err = PartMember.GetBeamData(out iMaterial, out iDim1, out iDim2, out Exc, out Exc);
                                ErrorLine = 34522;
                            }
                            else if (PartMember.MemberType == AxisVM.ELineType.ltTruss)
                            {
                                ErrorLine = 34523;
                                Err = PartMember.GetTrussData(out iMaterial, out iDim1, out TrussType, out TrussPreTension);
                                ErrorLine = 34524;
                            }
                            else if (PartMember.MemberType == AxisVM.ELineType.ltRib)
                            {
                                ErrorLine = 34525;
                                Err = PartMember.GetRibData(out iMaterial, out iDim1, out iDim2, out Exc, out Exc);
                            }

                            FormatCellValueLangundDickeinDetails((Excel.Range)TabellenachDetails.Cells[rownumber, 2], AxisMaterials[iMaterial].Name, decimal.Zero, AxisCrossSections[iDim1].Name);
                            TabellenachDetails.Cells[rownumber, 3].Value = 1;

                            ErrorLine = 34527;
                            // Column 5 is the outer surface, perimeter times length; a 1.2
                            // perimeter on a 5.0 line gives 6.0. Lines have no holes, so columns 6
                            // and 7 are 0.
                            TabellenachDetails.Cells[rownumber, 5].Value = AxisCrossSections[iDim1].OuterPerimeter * PartLine.Length;
                            TabellenachDetails.Cells[rownumber, 6].Value = 0;
                            TabellenachDetails.Cells[rownumber, 7].Value = 0;

                            ErrorLine = 34528;
                            TabellenachDetails.Cells[rownumber, 8].Value = PartLine.Volume;

                            ErrorLine = 34529;
                            TabellenachDetails.Cells[rownumber, 9].Value = PartLine.Weight;
                            rownumber = rownumber + 1;
                            Numberofitems = Numberofitems + 1;
                            Formatüberschrift3(TabellenachDetails.Range[TabellenachDetails.Cells[rownumber, 1], TabellenachDetails.Cells[rownumber, 9]]);
                        }
                    }

                    i = i + 1;
                    // In demo mode, once rownumber passes 15, RowCheckDemo decides whether to stop
                    // reading items. Rows already written are still merged and summarized below.
                    if (DEMOVERSION & rownumber > 15)
                    {
                        if (RowCheckDemo(rownumber, TabellenachDetails))
                        {
                            break;
                        }
                    }
                }

                PartAssignment = null;
                ErrorLine = 9901;
                // Merge pass over this part's rows. Each base row absorbs every other row with an
                // equal column-2 value, summing columns 3 to 9 into itself, and the absorbed row
                // is deleted.
                int CompareRow = rownumber - Numberofitems;
                ErrorLine = 9903;
                int BaseRow = CompareRow;
                ErrorLine = 9904;
                while (BaseRow < rownumber)
                {
                    // CompareRow restarts at the first item row for every base row, so rows above
                    // the base are compared as well.
                    CompareRow = rownumber - Numberofitems;
                    ErrorLine = 9905;
                    while (CompareRow < rownumber)
                    {
                        if (CompareRow != BaseRow)
                        {
                            ErrorLine = 9906;
                            object ActualValue = TabellenachDetails.Cells[BaseRow, 2].Value;
                            object CompareValue = TabellenachDetails.Cells[CompareRow, 2].Value;

                            // Example: rows 10 A, 11 B and 12 A, with rownumber 13 and 3 items.
                            // Base 10 absorbs row 12, leaving rownumber 12 and 2 items. Base 11
                            // finds no match, so the result is A with count 2, then B.
                            if (Operators.ConditionalCompareObjectEqual(ActualValue, CompareValue, false))
                            {
                                TabellenachDetails.Cells[BaseRow, 3].Value = Operators.AddObject(TabellenachDetails.Cells[BaseRow, 3].Value, TabellenachDetails.Cells[CompareRow, 3].Value);
                                ErrorLine = 9908;
                                TabellenachDetails.Cells[BaseRow, 4].Value = Operators.AddObject(TabellenachDetails.Cells[BaseRow, 4].Value, TabellenachDetails.Cells[CompareRow, 4].Value);

                                ErrorLine = 9909;
                                TabellenachDetails.Cells[BaseRow, 5].Value = Operators.AddObject(TabellenachDetails.Cells[BaseRow, 5].Value, TabellenachDetails.Cells[CompareRow, 5].Value);
                                TabellenachDetails.Cells[BaseRow, 6].Value = Operators.AddObject(TabellenachDetails.Cells[BaseRow, 6].Value, TabellenachDetails.Cells[CompareRow, 6].Value);
                                TabellenachDetails.Cells[BaseRow, 7].Value = Operators.AddObject(TabellenachDetails.Cells[BaseRow, 7].Value, TabellenachDetails.Cells[CompareRow, 7].Value);
                                ErrorLine = 9910;
                                TabellenachDetails.Cells[BaseRow, 8].Value = Operators.AddObject(TabellenachDetails.Cells[BaseRow, 8].Value, TabellenachDetails.Cells[CompareRow, 8].Value);
                                ErrorLine = 9911;
                                TabellenachDetails.Cells[BaseRow, 9].Value = Operators.AddObject(TabellenachDetails.Cells[BaseRow, 9].Value, TabellenachDetails.Cells[CompareRow, 9].Value);
                                ErrorLine = 9912;
                                // Deleting the row shifts the rows below it up. CompareRow is
                                // therefore not advanced, and rownumber and Numberofitems each
                                // shrink by one.
                                TabellenachDetails.Rows[CompareRow].EntireRow.Delete();

                                ErrorLine = 9913;
                                rownumber = rownumber - 1;
                                Numberofitems = Numberofitems - 1;

                                ErrorLine = 9914;
                            }
                            else
                            {
                                CompareRow = CompareRow + 1;

                                ErrorLine = 9915;
                            }
                        }
                        else
                        {
                            CompareRow = CompareRow + 1;
                        }

                        ErrorLine = 9916;
                    }

                    ErrorLine = 9918;
                    BaseRow = BaseRow + 1;

                    ErrorLine = 9919;
                }

                if (Numberofitems != 0)
                {
                    ErrorLine = 12357;
                    // LastRow is one past the last non-empty cell in column B, found with
                    // End(xlUp) from the sheet's bottom row. Example: rownumber 20, 5 items, last
                    // B value in row 18 gives LastRow 19, 4 items, rownumber 19.
                    int LastRow = Conversions.ToInteger(TabellenachDetails.Range["B" + TabellenachDetails.Rows.Count].End[Excel.XlDirection.xlUp].Row + 1);
                    ErrorLine = 12358;
                    Numberofitems = Numberofitems - (rownumber - LastRow);
                    ErrorLine = 12359;
                    rownumber = LastRow;
                    ErrorLine = 12360;
                    // The row just above the first item row receives the sum of column C, which is
                    // the part's total piece count.
                    TabellenachDetails.Cells[rownumber - Numberofitems - 1, 3].Value = ApExcel.WorksheetFunction.Sum(TabellenachDetails.Range["C" + (rownumber - Numberofitems) + ":C" + (rownumber - 1)]);
                    ErrorLine = 12361;
                    // With summary rows above, the grouped item rows fold under that header row.
                    TabellenachDetails.Outline.SummaryRow = Excel.XlSummaryRow.xlSummaryAbove;
                    ErrorLine = 12362;
                    TabellenachDetails.Rows[(rownumber - 1) + ":" + (rownumber - Numberofitems)].Group();
                }
                else
                {
                    // With no items, the row just above the cursor gets a count of 0.
                    TabellenachDetails.Cells[rownumber - 1, 3].Value = 0;
                }

                // On the cover sheet, column 1 of the part's header row is appended below the last
                // used cell in column A, and that row is formatted across A:H.
                Deckblatt.Cells[Deckblatt.Range["A" + Deckblatt.Rows.Count].End[Excel.XlDirection.xlUp].Row + 1, 1].Value = TabellenachDetails.Cells[rownumber - Numberofitems - 1, 1].Value;
                Formatüberschrift2(Deckblatt.Range["A" + Deckblatt.Range["A" + Deckblatt.Rows.Count].End[Excel.XlDirection.xlUp].Row + ":" + "H" + Deckblatt.Range["A" + Deckblatt.Rows.Count].End[Excel.XlDirection.xlUp].Row]);
                // The next row gets the localized count label in column A. The last-row lookup is
                // repeated after writing the label, so the total count lands in column B of the
                // same row.
                Deckblatt.Cells[Deckblatt.Range["A" + Deckblatt.Rows.Count].End[Excel.XlDirection.xlUp].Row + 1, 1].Value = DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_AnzahlElemente" + ResourceLanguage);
                Deckblatt.Cells[Deckblatt.Range["A" + Deckblatt.Rows.Count].End[Excel.XlDirection.xlUp].Row, 2].Value = TabellenachDetails.Cells[rownumber - Numberofitems - 1, 3].Value;
                Formatüberschrift4(Deckblatt.Range["A" + Deckblatt.Range["A" + Deckblatt.Rows.Count].End[Excel.XlDirection.xlUp].Row + ":" + "H" + Deckblatt.Range["A" + Deckblatt.Rows.Count].End[Excel.XlDirection.xlUp].Row]);
            }
            catch (Exception ex)
            {
                // The marker is passed as the error line, so Erl in the message box shows the last
                // ErrorLine reached.
                ProjectData.SetProjectError(ex, ErrorLine);

                // SetProjectError has already recorded the marker, so these later ErrorLine values
                // do not change the reported line.
                ErrorLine = 10700;

                Interaction.MsgBox("Error Number: " + Information.Err().Number + Constants.vbCrLf + "With The Description ->> " + Information.Err().Description + Constants.vbCrLf + "Line: " + Information.Err().Erl + Constants.vbCrLf + Information.Err().Source);

                // Excel is made visible and then quit. The Excel and AxisVM references are dropped
                // and the form closes, ending the run after any failure.
                ApExcel.Visible = true;

                ErrorLine = 10710;
                ApExcel.Quit();

                ErrorLine = 10720;
                ApExcel = null;

                ErrorLine = 10730;
                fAxApp = null;

                ErrorLine = 10740;
                Close();
                ProjectData.ClearProjectError();
            }
        }
    }
}
