/*
 * Converts numeric quantities in Excel cells into the length, area, volume or weight unit and the
 * decimal-place count chosen in four combo-box and text-box pairs on the form, then writes the
 * result back as text. FormatCellValue reads the header in row 3 of each cell's column to decide
 * which kind of quantity the cell holds. FormatCellValueDeckblatt reads the label in the cell to
 * its left instead, and appends the unit name to the value. Both methods work on the cells in
 * place, so a range that has already been converted no longer holds raw numbers. FormatCellValue
 * lets exceptions escape, while FormatCellValueDeckblatt catches them, closes Excel and the form,
 * and returns false.
 */
#pragma warning disable
namespace DRAVOLIO
{
	using System;
	using System.ComponentModel;
	using System.Windows.Forms;
	using Microsoft.VisualBasic;
	
	public partial class frmMain : System.Windows.Forms.Form
	{
		/// <summary>
		/// Converts every numeric cell of the range in place into the units and decimal places
		/// chosen on the form. The header text in row 3 of the same column decides whether a cell
		/// is a length, an area, a volume or a weight. Cells whose header matches none of these are
		/// left as they are.
		/// </summary>
		public bool FormatCellValue(Microsoft.Office.Interop.Excel.Range target)
		{
			// durchschnittTemp, strFormat and intLoopCnt belong only to the Strings.Format path.
			// The text that is written to the cell always comes from strformatter.
			string durchschnittTemp = "";
			Microsoft.Office.Interop.Excel.Range rngProps;
			decimal decValToFormat;
			object shtTarget;
			string strFormat;
			int intLoopCnt;
			string strformatter = "";
			
			// The header lookup below uses this worksheet, so every cell in the range is matched
			// against row 3 of the sheet that owns the range.
			shtTarget = target.Worksheet;
			foreach (Microsoft.Office.Interop.Excel.Range aPcell in target.Cells)
			{
				// Resetting the counter for each cell keeps the decimal places of one cell from
				// carrying over into the next.
				intLoopCnt = 1;
				// A null strformatter marks a cell whose header matched no known quantity. Such a
				// cell is never written, even when it holds a non-zero number.
				strformatter = null;
				strFormat = "#,##0" + System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator;
				// On the sheet whose name equals the localized "txt_Details" resource, columns 2
				// and 3 are skipped entirely. Zero values in those columns are also left alone and
				// not turned into "-". The ResourceManager key gets the ResourceLanguage suffix
				// appended, so the sheet name and every header below are compared in the current
				// interface language.
				if ((Convert.ToString((aPcell.Worksheet as dynamic).Name) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_Details" + ResourceLanguage)) 
						&& (Convert.ToInt32((aPcell as dynamic).Column) == 3 || Convert.ToInt32((aPcell as dynamic).Column) == 2))
				{
					continue;
				}
				// Row 3 of the cell's own column holds the header text that decides the unit
				// group. For example, a cell in E10 is classified by the text shown in E3.
				rngProps = (((shtTarget as dynamic).Cells[3, (aPcell as dynamic).Column]) as Microsoft.Office.Interop.Excel.Range);
				
				// IsNumeric is tested on the displayed text, and blank cells are excluded. A cell
				// already turned into "-", or into text with a unit suffix, is skipped, so running
				// the method twice on "-" cells does nothing.
				if (Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric((aPcell as dynamic).text) && Convert.ToString((aPcell as dynamic).text) != "")
				{
					// The conversion uses the underlying value rather than the displayed text, so
					// Excel's rounding in the display does not lose precision.
					decValToFormat = Convert.ToDecimal((aPcell as dynamic).value);
					// Zero is never converted. It is handled in the else branch below as either 0
					// or "-".
					if (decimal.Compare(decValToFormat, decimal.Zero) != 0)
					{
						//Formatieren Längen
						if (Convert.ToString(rngProps.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_Gesamtlänge" + ResourceLanguage) || Convert.ToString(rngProps.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("lbl_Länge" + ResourceLanguage) || Convert.ToString(rngProps.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("lbl_Leibung" + ResourceLanguage))
						{
							// ComboBoxM's index picks the length unit. Index 0 multiplies by 1000
							// for mm, so the stored value is taken to be in metres. For example,
							// 2.5 becomes 2500 at index 0, 250 at index 1 and 2.5 at index 3.
							// Indexes 4 to 6 pass through double before returning to decimal,
							// which limits them to about 15 significant digits. Any other index,
							// such as -1 when nothing is selected, leaves the metre value
							// unchanged.
							if (ComboBoxM.SelectedIndex == 0)
							{
								//[Einheit] = "mm"
								decValToFormat = decimal.Multiply(new decimal(1000), decValToFormat);
							}
							else if (ComboBoxM.SelectedIndex == 1)
							{
								//[Einheit] = "cm"
								decValToFormat = decimal.Multiply(new decimal(100), decValToFormat);
							}
							else if (ComboBoxM.SelectedIndex == 2)
							{
								//[Einheit] = "dm"
								decValToFormat = decimal.Multiply(new decimal(10), decValToFormat);
							}
							else if (ComboBoxM.SelectedIndex == 3)
							{
								// Index 3 keeps the value in the base metre unit.
								decValToFormat = decValToFormat;
							}
							else if (ComboBoxM.SelectedIndex == 4)
							{
								//[Einheit] = "inch"
								decValToFormat = new decimal(39.37007874 * System.Convert.ToDouble(decValToFormat));
							}
							else if (ComboBoxM.SelectedIndex == 5)
							{
								//[Einheit] = "feet"
								decValToFormat = new decimal(3.280839895 * System.Convert.ToDouble(decValToFormat));
							}
							else if (ComboBoxM.SelectedIndex == 6)
							{
								//[Einheit] = "yards"
								decValToFormat = new decimal(1.0936132983 * System.Convert.ToDouble(decValToFormat));
							}
							for (; intLoopCnt <= Convert.ToInt32(TextBoxM.Text); intLoopCnt += 1)
								strFormat = strFormat + "0";
							durchschnittTemp = Microsoft.VisualBasic.Strings.Format(decValToFormat, strFormat);
							// FormatNumber rounds to the number of digits given in TextBoxM and
							// applies the current culture's grouping and separator. For example,
							// 2500 with "2" gives "2,500.00" under en-US. Convert.ToInt32 throws
							// if the box text is not an integer. Because this method has no catch,
							// that exception leaves cells earlier in the range already rewritten.
							strformatter = Microsoft.VisualBasic.Strings.FormatNumber(decValToFormat, Convert.ToInt32(TextBoxM.Text), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault);


						}
						else if (Convert.ToString(rngProps.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("lbl_Oberfläche" + ResourceLanguage) || Convert.ToString(rngProps.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_ÄussereOberfläche" + ResourceLanguage) || Convert.ToString(rngProps.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_InnereOberfläche" + ResourceLanguage) || Convert.ToString(rngProps.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("lbl_Öffnungen" + ResourceLanguage))
						{
							//Formatieren Oberflächen
							if (ComboBoxM2.SelectedIndex == 0)
							{
								//[Einheit] = "mm2"
								decValToFormat = decimal.Multiply(new decimal(1000000), decValToFormat);
							}
							else if (ComboBoxM2.SelectedIndex == 1)
							{
								//[Einheit] = "cm2"
								decValToFormat = decimal.Multiply(new decimal(10000), decValToFormat);
							}
							else if (ComboBoxM2.SelectedIndex == 2)
							{
								//[Einheit] = "dm2"
								decValToFormat = decimal.Multiply(new decimal(100), decValToFormat);
							}
							else if (ComboBoxM2.SelectedIndex == 3)
							{
								decValToFormat = decValToFormat;
							}
							else if (ComboBoxM2.SelectedIndex == 4)
							{
								//[Einheit] = "in2"
								decValToFormat = new decimal(1550.0031 * System.Convert.ToDouble(decValToFormat));
							}
							else if (ComboBoxM2.SelectedIndex == 5)
							{
								//[Einheit] = "feet2"
								decValToFormat = new decimal(10.763910417 * System.Convert.ToDouble(decValToFormat));
							}
							else if (ComboBoxM2.SelectedIndex == 6)
							{
								//[Einheit] = "yards2"
								decValToFormat = new decimal(1.1959900463 * System.Convert.ToDouble(decValToFormat));
							}
							// The area factors are the squares of the length factors, with square
							// metres as the base. For example, 1.5 at index 1 becomes 15000 cm²,
							// and at index 3 it stays 1.5.
							for (; intLoopCnt <= Convert.ToInt32(TextBoxM2.Text); intLoopCnt += 1)
								strFormat = strFormat + "0";
							durchschnittTemp = Microsoft.VisualBasic.Strings.Format(decValToFormat, strFormat);
							// The decimal places for areas come from TextBoxM2, independent of the
							// length setting.
							strformatter = Microsoft.VisualBasic.Strings.FormatNumber(decValToFormat, Convert.ToInt32(TextBoxM2.Text), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault);


						}
						else if (Convert.ToString(rngProps.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("lbl_Volumen" + ResourceLanguage))
						{
							//Formatieren Volumina
							if (ComboBoxM3.SelectedIndex == 0)
							{
								//[Einheit] = "mm3"
								decValToFormat = decimal.Multiply(new decimal(1000000000), decValToFormat);
							}
							else if (ComboBoxM3.SelectedIndex == 1)
							{
								//[Einheit] = "cm3"
								decValToFormat = decimal.Multiply(new decimal(1000000), decValToFormat);
							}
							else if (ComboBoxM3.SelectedIndex == 2)
							{
								//[Einheit] = "dm3"
								decValToFormat = decimal.Multiply(new decimal(1000), decValToFormat);
							}
							else if (ComboBoxM3.SelectedIndex == 3)
							{
								// The volume factors are the cubes of the length factors, with
								// cubic metres as the base. For example, 0.002 becomes 2 at index
								// 2 (dm³) and 2,000,000 at index 0 (mm³).
								decValToFormat = decValToFormat;
							}
							else if (ComboBoxM3.SelectedIndex == 4)
							{
								//[Einheit] = "in3"
								decValToFormat = new decimal(61023.7440945 * System.Convert.ToDouble(decValToFormat));
							}
							else if (ComboBoxM3.SelectedIndex == 5)
							{
								//[Einheit] = "feet3"
								decValToFormat = new decimal(35.314666721 * System.Convert.ToDouble(decValToFormat));
							}
							else if (ComboBoxM3.SelectedIndex == 6)
							{
								//[Einheit] = "yards3"
								decValToFormat = new decimal(1.3079506193 * System.Convert.ToDouble(decValToFormat));
							}
							for (; intLoopCnt <= Convert.ToInt32(TextBoxM3.Text); intLoopCnt += 1)
								strFormat = strFormat + "0";
							durchschnittTemp = Microsoft.VisualBasic.Strings.Format(decValToFormat, strFormat);
							// The decimal places for volumes come from TextBoxM3.
							strformatter = Microsoft.VisualBasic.Strings.FormatNumber(decValToFormat, Convert.ToInt32(TextBoxM3.Text), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault);


						}
						else if (Convert.ToString(rngProps.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("lbl_Gewicht" + ResourceLanguage))
						{
							//Formatieren Gewichte
							if (ComboBoxKg.SelectedIndex == 0)
							{
								//[Einheit] = "kg"
								decValToFormat = decValToFormat;
							}
							else if (ComboBoxKg.SelectedIndex == 1)
							{
								// Weights start from kilograms, because index 0 leaves the value
								// unchanged. Indexes 1 to 3 go through double.
								decValToFormat = new decimal(0.01 * System.Convert.ToDouble(decValToFormat));
							}
							else if (ComboBoxKg.SelectedIndex == 2)
							{
								//[Einheit] = "t"
								decValToFormat = new decimal(0.001 * System.Convert.ToDouble(decValToFormat));
							}
							else if (ComboBoxKg.SelectedIndex == 3)
							{
								//[Einheit] = "lbs"
								decValToFormat = new decimal(2.2046226218 * System.Convert.ToDouble(decValToFormat));
							}
							for (; intLoopCnt <= Convert.ToInt32(TextBoxKg.Text); intLoopCnt += 1)
								strFormat = strFormat + "0";
                            durchschnittTemp = Microsoft.VisualBasic.Strings.Format(decValToFormat, strFormat);
							// For example, 10 kg with ComboBoxKg at index 3 becomes about
							// 22.046226218, which TextBoxKg "2" formats as "22.05".
							strformatter = Microsoft.VisualBasic.Strings.FormatNumber(decValToFormat, Convert.ToInt32(TextBoxKg.Text), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault);


						}
	
						// The Text format "@" is set before the value is written, so Excel keeps
						// the grouped string exactly as formatted instead of parsing it back into
						// a number. The cell no longer holds a numeric value afterwards.
						if (strformatter != null)
						{
							(aPcell as dynamic).NumberFormat = "@";
							(aPcell as dynamic).Value = strformatter;
						}
					}
					else
					{
						// A zero in the outer or inner surface columns stays a numeric 0. A zero
						// in any other column, including columns whose header matched nothing, is
						// shown as "-".
						if (Convert.ToString(rngProps.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_ÄussereOberfläche" + ResourceLanguage) || Convert.ToString(rngProps.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_InnereOberfläche" + ResourceLanguage))
						{
							(aPcell as dynamic).value = 0;
						}
						else
						{
							(aPcell as dynamic).value = "-";
						}
					}
				}
			}
			// The result is true whenever the loop finishes. A failure shows up only as an
			// exception thrown to the caller.
			return true;
		}
		
		/// <summary>
		/// Formats value cells on a cover sheet where each value has its label in the cell directly
		/// to the left, ending in ":". The label is matched against localized resource text plus
		/// the colon. Only four labels are recognized: total length, surface, volume and weight.
		/// Each converted value is written with a space and the selected combo item's text
		/// appended. For example, 2.5 with ComboBoxM at index 0 and TextBoxM "2" gives "2,500.00 "
		/// followed by the item text under en-US. Unlike FormatCellValue, this method sets no Text
		/// number format and does not exclude blank cells. Every zero value becomes "-", whatever
		/// its label. It returns true on success and false after the catch block has shut Excel
		/// down.
		/// </summary>
		public bool FormatCellValueDeckblatt(Microsoft.Office.Interop.Excel.Range target)
		{
			// Any exception in the loop, including a non-integer decimal-place box, ends up in the
			// catch below. Cells already rewritten stay rewritten.
			try
			{

				decimal decValToFormat;
				object shtTarget;
				string strFormat;
				Microsoft.Office.Interop.Excel.Range rngLabel;
				int intLoopCnt;
				string strformatter = "";

				shtTarget = target.Worksheet;
				foreach (Microsoft.Office.Interop.Excel.Range aPcell in target.Cells)
				{
					// The counter and the pattern start over for each cell, so the digits added
					// for one cell do not pile up across the range.
					intLoopCnt = 1;
					strFormat = "#,##0" + System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator;
					//Die zugehörige Projekteigenschaft holen
					
					rngLabel = (((shtTarget as dynamic).Cells[(aPcell as dynamic).Row, (aPcell as dynamic).Column - 1]) );
					// The label was taken from the same row, one column to the left. Numeric text
					// is required, so a cell that already carries a unit suffix is not converted a
					// second time.
					if (Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric((aPcell as dynamic).text) == true)
					{
						decValToFormat = Convert.ToDecimal((aPcell as dynamic).value);
						// A zero is replaced by "-" even when its label matches none of the four
						// quantities. A non-zero value under an unknown label is left untouched.
						if (decimal.Compare(decValToFormat, decimal.Zero) != 0)
						{
							//Formatieren Längen
							if ((Convert.ToString(rngLabel.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("txt_Gesamtlänge" + ResourceLanguage) + ":"))
							{
								// The same metre-based factors as in FormatCellValue apply here.
								// Only the "txt_Gesamtlänge" label counts as a length; "lbl_Länge"
								// and "lbl_Leibung" are not recognized.
								if (ComboBoxM.SelectedIndex == 0)
								{
									//[Einheit] = "mm"
									decValToFormat = decimal.Multiply(new decimal(1000), decValToFormat);
								}
								else if (ComboBoxM.SelectedIndex == 1)
								{
									//[Einheit] = "cm"
									decValToFormat = decimal.Multiply(new decimal(100), decValToFormat);
								}
								else if (ComboBoxM.SelectedIndex == 2)
								{
									//[Einheit] = "dm"
									decValToFormat = decimal.Multiply(new decimal(10), decValToFormat);
								}
								else if (ComboBoxM.SelectedIndex == 3)
								{
									decValToFormat = decValToFormat;
								}
								else if (ComboBoxM.SelectedIndex == 4)
								{
									//[Einheit] = "inch"
									decValToFormat = new decimal(39.37007874 * System.Convert.ToDouble(decValToFormat));
								}
								else if (ComboBoxM.SelectedIndex == 5)
								{
									//[Einheit] = "feet"
									decValToFormat = new decimal(3.280839895 * System.Convert.ToDouble(decValToFormat));
								}
								else if (ComboBoxM.SelectedIndex == 6)
								{
									//[Einheit] = "yards"
									decValToFormat = new decimal(1.0936132983 * System.Convert.ToDouble(decValToFormat));
								}
								for (; intLoopCnt <= Convert.ToInt32(TextBoxM.Text); intLoopCnt += 1)
									strFormat = strFormat + "0";
								strformatter = Microsoft.VisualBasic.Strings.Format(decValToFormat, strFormat);
								// The second assignment replaces the Strings.Format result, so the
								// cell receives the FormatNumber text, rounded to TextBoxM digits.
								strformatter = Microsoft.VisualBasic.Strings.FormatNumber(decValToFormat, Convert.ToInt32(TextBoxM.Text), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault);


								(aPcell as dynamic).value = strformatter + " " + ComboBoxM.Items[ComboBoxM.SelectedIndex].ToString();


							}
							else if ((Convert.ToString(rngLabel.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("lbl_Oberfläche" + ResourceLanguage) + ":"))
							{

								//Formatieren Oberflächen
								if (ComboBoxM2.SelectedIndex == 0)
								{
									//[Einheit] = "mm2"
									decValToFormat = decimal.Multiply(new decimal(1000000), decValToFormat);
								}
								else if (ComboBoxM2.SelectedIndex == 1)
								{
									//[Einheit] = "cm2"
									decValToFormat = decimal.Multiply(new decimal(10000), decValToFormat);
								}
								else if (ComboBoxM2.SelectedIndex == 2)
								{
									//[Einheit] = "dm2"
									decValToFormat = decimal.Multiply(new decimal(100), decValToFormat);
								}
								else if (ComboBoxM2.SelectedIndex == 3)
								{
									decValToFormat = decValToFormat;
								}
								else if (ComboBoxM2.SelectedIndex == 4)
								{
									//[Einheit] = "in2"
									decValToFormat = new decimal(1550.0031 * System.Convert.ToDouble(decValToFormat));
								}
								else if (ComboBoxM2.SelectedIndex == 5)
								{
									//[Einheit] = "feet2"
									decValToFormat = new decimal(10.763910417 * System.Convert.ToDouble(decValToFormat));
								}
								else if (ComboBoxM2.SelectedIndex == 6)
								{
									//[Einheit] = "yards2"
									decValToFormat = new decimal(1.1959900463 * System.Convert.ToDouble(decValToFormat));
								}
								for (; intLoopCnt <= Convert.ToInt32(TextBoxM2.Text); intLoopCnt += 1)
									strFormat = strFormat + "0";
								strformatter = Microsoft.VisualBasic.Strings.Format(decValToFormat, strFormat);
								// The area value gets its digits from TextBoxM2 and the unit text
								// from the item selected in ComboBoxM2.
								strformatter = Microsoft.VisualBasic.Strings.FormatNumber(decValToFormat, Convert.ToInt32(TextBoxM2.Text), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault);


								(aPcell as dynamic).value = strformatter + " " + ComboBoxM2.Items[ComboBoxM2.SelectedIndex].ToString();


							}
							else if ((Convert.ToString(rngLabel.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("lbl_Volumen" + ResourceLanguage) + ":"))
							{

								//Formatieren Volumina
								if (ComboBoxM3.SelectedIndex == 0)
								{
									//[Einheit] = "mm3"
									decValToFormat = decimal.Multiply(new decimal(1000000000), decValToFormat);
								}
								else if (ComboBoxM3.SelectedIndex == 1)
								{
									//[Einheit] = "cm3"
									decValToFormat = decimal.Multiply(new decimal(1000000), decValToFormat);
								}
								else if (ComboBoxM3.SelectedIndex == 2)
								{
									//[Einheit] = "dm3"
									decValToFormat = decimal.Multiply(new decimal(1000), decValToFormat);
								}
								else if (ComboBoxM3.SelectedIndex == 3)
								{
									decValToFormat = decValToFormat;
								}
								else if (ComboBoxM3.SelectedIndex == 4)
								{
									//[Einheit] = "in3"
									decValToFormat = new decimal(61023.744095 * System.Convert.ToDouble(decValToFormat));
								}
								else if (ComboBoxM3.SelectedIndex == 5)
								{
									//[Einheit] = "feet3"
									decValToFormat = new decimal(35.314666721 * System.Convert.ToDouble(decValToFormat));
								}
								else if (ComboBoxM3.SelectedIndex == 6)
								{
									//[Einheit] = "yards3"
									decValToFormat = new decimal(1.3079506193 * System.Convert.ToDouble(decValToFormat));
								}
								for (; intLoopCnt <= Convert.ToInt32(TextBoxM3.Text); intLoopCnt += 1)
									strFormat = strFormat + "0";
								strformatter = Microsoft.VisualBasic.Strings.Format(decValToFormat, strFormat);
								// The volume value gets its digits from TextBoxM3 and the unit
								// text from ComboBoxM3.
								strformatter = Microsoft.VisualBasic.Strings.FormatNumber(decValToFormat, Convert.ToInt32(TextBoxM3.Text), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault);


								(aPcell as dynamic).value = strformatter + " " + ComboBoxM3.Items[ComboBoxM3.SelectedIndex].ToString();


							}
							else if ((Convert.ToString(rngLabel.Text) == DRAVOLIO.My.Resources.Resources.ResourceManager.GetString("lbl_Gewicht" + ResourceLanguage) + ":"))
							{

								//Formatieren Gewichte
								if (ComboBoxKg.SelectedIndex == 0)
								{
									//[Einheit] = "kg"
									decValToFormat = decValToFormat;
								}
								else if (ComboBoxKg.SelectedIndex == 1)
								{
									decValToFormat = new decimal(0.01 * System.Convert.ToDouble(decValToFormat));
								}
								else if (ComboBoxKg.SelectedIndex == 2)
								{
									//[Einheit] = "t"
									decValToFormat = new decimal(0.001 * System.Convert.ToDouble(decValToFormat));
								}
								else if (ComboBoxKg.SelectedIndex == 3)
								{
									//[Einheit] = "lbs"
									decValToFormat = new decimal(2.2046226218 * System.Convert.ToDouble(decValToFormat));
								}
								for (; intLoopCnt <= Convert.ToInt32(TextBoxKg.Text); intLoopCnt += 1)
									strFormat = strFormat + "0";
								strformatter = Microsoft.VisualBasic.Strings.Format(decValToFormat, strFormat);
								// The weight value gets its digits from TextBoxKg and the unit
								// text from the item selected in ComboBoxKg.
								strformatter = Microsoft.VisualBasic.Strings.FormatNumber(decValToFormat, Convert.ToInt32(TextBoxKg.Text), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault);


								(aPcell as dynamic).value = strformatter + " " + ComboBoxKg.Items[ComboBoxKg.SelectedIndex].ToString();


							}

						}
						else
							(aPcell as dynamic).value = "-";
					}
				}
				// Reached only when every cell has been processed without an exception.
				return true;
			}
			catch (Exception excep)
			{
				// SetProjectError fills the VB Err object, so the Err().Number and
				// Err().Description read for the message box below describe this exception.
				Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(excep);
				Microsoft.VisualBasic.Interaction.MsgBox("Error Number: " + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(Microsoft.VisualBasic.Information.Err().Number) + "\r\nWith The Description ->> " + Microsoft.VisualBasic.Information.Err().Description + "\r\nLine: " + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(Microsoft.VisualBasic.Information.Err().Erl));
				// After the message, the Excel application is made visible and told to quit. The
				// form's Excel references are cleared and the form closes, so a caller that
				// receives false must not touch the workbook again.
				ApExcel.Visible = true;
				ApExcel.Quit();
				ApExcel = null;
				fAxApp = null;
				Close();
				Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
				// The false result is the only signal to the caller that the cover sheet was left
				// partly formatted and that Excel has been shut down.
				return false;
			}
		}
	}
	
}
