using System;
using System.Runtime.CompilerServices;
using Microsoft.Office.Interop.Excel;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace DRAVOLIO
{
    public partial class frmMain : System.Windows.Forms.Form
    {
        public bool FormatCellValueLanginDaten(Microsoft.Office.Interop.Excel.Range target)
        {
            decimal selectedvalue;
            object ActiveExcelSheet = target.Worksheet;
            string nary;
            int i;
            string FormatString;
            object descriptionCell;
            object lengthCell;
            System.Collections.IEnumerator enumerator = target.Cells.GetEnumerator();
            try
            {
                while (enumerator.MoveNext())
                {
                    object item = RuntimeHelpers.GetObjectValue(enumerator.Current);
                    i = 1;
                    FormatString = "#,##0" + System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator;
                    object isNumeric = Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(NewLateBinding.LateGet(item, null, "text", new object[0], null, null, null)));
                    object[] typeArgs = new object[2] { NewLateBinding.LateGet(item, null, "row", new object[0], null, null, null), 4 };
                    var typeCopyBack = new bool[2] { true, false };
                    object typeCell = NewLateBinding.LateGet(ActiveExcelSheet, null, "Cells", typeArgs, null, null, typeCopyBack);
                    if (typeCopyBack[0])
                        NewLateBinding.LateSetComplex(item, null, "row", new object[1] { typeArgs[0] }, null, null, true, false);
                    if (Conversions.ToBoolean(Operators.AndObject(isNumeric, Operators.CompareObjectNotEqual(NewLateBinding.LateGet(typeCell, null, "value", new object[0], null, null, null), "", false))))
                    {
                        selectedvalue = Conversions.ToDecimal(NewLateBinding.LateGet(item, null, "value", new object[0], null, null, null));
                        object[] lengthArgs = new object[2] { NewLateBinding.LateGet(item, null, "row", new object[0], null, null, null), 13 };
                        var lengthCopyBack = new bool[2] { true, false };
                        object lengthResult = NewLateBinding.LateGet(ActiveExcelSheet, null, "Cells", lengthArgs, null, null, lengthCopyBack);
                        if (lengthCopyBack[0])
                            NewLateBinding.LateSetComplex(item, null, "row", new object[1] { lengthArgs[0] }, null, null, true, false);
                        lengthCell = RuntimeHelpers.GetObjectValue(lengthResult);
                        object[] descriptionArgs = new object[2] { NewLateBinding.LateGet(item, null, "row", new object[0], null, null, null), 20 };
                        var descriptionCopyBack = new bool[2] { true, false };
                        object descriptionResult = NewLateBinding.LateGet(ActiveExcelSheet, null, "Cells", descriptionArgs, null, null, descriptionCopyBack);
                        if (descriptionCopyBack[0])
                            NewLateBinding.LateSetComplex(item, null, "row", new object[1] { descriptionArgs[0] }, null, null, true, false);
                        descriptionCell = RuntimeHelpers.GetObjectValue(descriptionResult);
                        if (decimal.Compare(selectedvalue, decimal.Zero) != 0 & Operators.CompareString(Conversions.ToString(selectedvalue), "-", false) != 0)
                        {
                            if (ComboBoxM.SelectedIndex == 0)
                                selectedvalue = decimal.Multiply(new decimal(1000L), selectedvalue);
                            else if (ComboBoxM.SelectedIndex == 1)
                                selectedvalue = decimal.Multiply(new decimal(100L), selectedvalue);
                            else if (ComboBoxM.SelectedIndex == 2)
                                selectedvalue = decimal.Multiply(new decimal(10L), selectedvalue);
                            else if (ComboBoxM.SelectedIndex == 3)
                                selectedvalue = selectedvalue;
                            else if (ComboBoxM.SelectedIndex == 4)
                                selectedvalue = new decimal(39.37007874 * Conversion.Val(selectedvalue));
                            else if (ComboBoxM.SelectedIndex == 5)
                                selectedvalue = new decimal(3.280839895 * Conversion.Val(selectedvalue));
                            else if (ComboBoxM.SelectedIndex == 6)
                                selectedvalue = new decimal(1.0936132983 * Conversion.Val(selectedvalue));
                            while (i <= Conversions.ToInteger(TextBoxM.Text))
                            {
                                FormatString += "0";
                                i = checked(i + 1);
                            }
                            nary = Strings.Format(selectedvalue, FormatString);
                            NewLateBinding.LateSet(lengthCell, null, "Value", new object[1] { Strings.FormatNumber(selectedvalue, Conversions.ToInteger(TextBoxM.Text), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + " " + ComboBoxM.Items[ComboBoxM.SelectedIndex].ToString() }, null, null);
                            object[] args = new object[1];
                            object[] typeRowArgs = new object[2] { NewLateBinding.LateGet(lengthCell, null, "Row", new object[0], null, null, null), 4 };
                            var typeRowCopyBack = new bool[2] { true, false };
                            object typeRowCell = NewLateBinding.LateGet(TabellemitDaten, null, "Cells", typeRowArgs, null, null, typeRowCopyBack);
                            if (typeRowCopyBack[0])
                                NewLateBinding.LateSetComplex(lengthCell, null, "Row", new object[1] { typeRowArgs[0] }, null, null, true, false);
                            object typeText = Operators.ConcatenateObject(NewLateBinding.LateGet(typeRowCell, null, "value", new object[0], null, null, null), " | L = ");
                            object[] lengthRowArgs = new object[2] { NewLateBinding.LateGet(lengthCell, null, "Row", new object[0], null, null, null), 13 };
                            var lengthRowCopyBack = new bool[2] { true, false };
                            object lengthRowCell = NewLateBinding.LateGet(TabellemitDaten, null, "Cells", lengthRowArgs, null, null, lengthRowCopyBack);
                            if (lengthRowCopyBack[0])
                                NewLateBinding.LateSetComplex(lengthCell, null, "Row", new object[1] { lengthRowArgs[0] }, null, null, true, false);
                            args[0] = Operators.ConcatenateObject(typeText, NewLateBinding.LateGet(lengthRowCell, null, "value", new object[0], null, null, null));
                            NewLateBinding.LateSet(descriptionCell, null, "Value", args, null, null);
                        }
                    }
                }
            }
            finally
            {
                if (enumerator is IDisposable)
                    ((IDisposable)enumerator).Dispose();
            }
            return true;
        }
        /// <summary>
        /// In dieser Methode wird der Zellenwert einer beschriebenen Zelle in der gewählten Einheit formatiert
        /// </summary>
        /// <param name="target">
        ///     target ist die beschriebene Zelle
        /// </param>
        public bool FormatCellValueDickinDaten(Microsoft.Office.Interop.Excel.Range target)
        {
            decimal selectedvalue;
            object ActiveExcelSheet = target.Worksheet;
            string nary;
            int i;
            string FormatString;
            System.Collections.IEnumerator enumerator = target.Cells.GetEnumerator();
            try
            {
                while (enumerator.MoveNext())
                {
                    object item = RuntimeHelpers.GetObjectValue(enumerator.Current);
                    i = 1;
                    FormatString = "#,##0" + System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator;
                    if (Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(NewLateBinding.LateGet(item, null, "text", new object[0], null, null, null))))
                    {
                        selectedvalue = Conversions.ToDecimal(NewLateBinding.LateGet(item, null, "value", new object[0], null, null, null));
                        if (decimal.Compare(selectedvalue, decimal.Zero) != 0 & Operators.CompareString(Conversions.ToString(selectedvalue), "-", false) != 0)
                        {
                            switch (ComboBoxMD.SelectedIndex)
                            {
                                case 0:
                                    {
                                        selectedvalue = decimal.Multiply(new decimal(1000L), selectedvalue);
                                        break;
                                    }
                                case 1:
                                    {
                                        selectedvalue = decimal.Multiply(new decimal(100L), selectedvalue);
                                        break;
                                    }

                                case 2:
                                    {
                                        selectedvalue = decimal.Multiply(new decimal(10L), selectedvalue);
                                        break;
                                    }

                                case 3:
                                    {
                                        selectedvalue = selectedvalue;
                                        break;
                                    }

                                case 4:
                                    {
                                        selectedvalue = new decimal(39.37007874 * Conversion.Val(selectedvalue));
                                        break;
                                    }

                                case 5:
                                    {
                                        selectedvalue = new decimal(3.280839895 * Conversion.Val(selectedvalue));
                                        break;
                                    }

                                case 6:
                                    {
                                        selectedvalue = new decimal(1.0936132983 * Conversion.Val(selectedvalue));
                                        break;
                                    }
                            }

                            while (i <= Conversions.ToInteger(TextBoxMD.Text))
                            {
                                FormatString += "0";
                                i = checked(i + 1);
                            }
                            nary = Strings.Format(selectedvalue, FormatString);
                            NewLateBinding.LateSet(item, null, "value", new object[1] { Strings.FormatNumber(selectedvalue, Conversions.ToInteger(TextBoxMD.Text), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + " " + ComboBoxMD.Items[ComboBoxMD.SelectedIndex].ToString() }, null, null);
                        }
                    }
                }
            }
            finally
            {
                if (enumerator is IDisposable)
                    ((IDisposable)enumerator).Dispose();
            }

            return true;
        }
        /// <param name="target">
        ///     target ist die beschriebene Zelle
        /// </param>
        /// <param name="MaterialName">
        ///     MaterialData in der Deatildatenabelle wird die das verwendete Material zugeordnet
        /// </param>
        public void FormatCellValueLangundDickeinDetails(Microsoft.Office.Interop.Excel.Range target, string MaterialName, decimal ValuetoEdit = default, string CRSE = "No cross-section")
        {
            object ActiveExcelSheet = target.Worksheet;
            int i;
            string FormatString;
            System.Collections.IEnumerator enumerator = target.Cells.GetEnumerator();
            try
            {
                while (enumerator.MoveNext())
                {
                    object cell = RuntimeHelpers.GetObjectValue(enumerator.Current);
                    i = 1;
                    FormatString = "#,##0" + System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator;
                    object[] nameArgs = new object[2] { NewLateBinding.LateGet(cell, null, "row", new object[0], null, null, null), 2 };
                    var nameCopyBack = new bool[2] { true, false };
                    object nameCell = NewLateBinding.LateGet(ActiveExcelSheet, null, "Cells", nameArgs, null, null, nameCopyBack);
                    if (nameCopyBack[0])
                        NewLateBinding.LateSetComplex(cell, null, "row", new object[1] { nameArgs[0] }, null, null, true, false);
                    if (Operators.ConditionalCompareObjectNotEqual(NewLateBinding.LateGet(nameCell, null, "value", new object[0], null, null, null), "", false))
                    {
                        if (Conversions.ToBoolean(Operators.OrObject(Operators.OrObject(Operators.OrObject(Operators.CompareObjectEqual(NewLateBinding.LateGet(cell, null, "Value", new object[0], null, null, null), My.Resources.Resources.ResourceManager.GetString("txt_Wände" + ResourceLanguage), false), Operators.CompareObjectEqual(NewLateBinding.LateGet(cell, null, "Value", new object[0], null, null, null), My.Resources.Resources.ResourceManager.GetString("txt_Decken" + ResourceLanguage), false)), Operators.CompareObjectEqual(NewLateBinding.LateGet(cell, null, "Value", new object[0], null, null, null), My.Resources.Resources.ResourceManager.GetString("txt_Bodenplatten" + ResourceLanguage), false)), Operators.CompareObjectEqual(NewLateBinding.LateGet(cell, null, "Value", new object[0], null, null, null), My.Resources.Resources.ResourceManager.GetString("txt_WeitereFlächen" + ResourceLanguage), false))))
                        {
                            if (decimal.Compare(ValuetoEdit, decimal.Zero) != 0 & Operators.CompareString(Conversions.ToString(ValuetoEdit), "-", false) != 0)
                            {
                                switch (ComboBoxMD.SelectedIndex)
                                {
                                    case 0:
                                        {
                                            ValuetoEdit = decimal.Multiply(new decimal(1000L), ValuetoEdit);
                                            break;
                                        }
                                    case 1:
                                        {
                                            ValuetoEdit = decimal.Multiply(new decimal(100L), ValuetoEdit);
                                            break;
                                        }

                                    case 2:
                                        {
                                            ValuetoEdit = decimal.Multiply(new decimal(10L), ValuetoEdit);
                                            break;
                                        }

                                    case 3:
                                        {
                                            ValuetoEdit = ValuetoEdit;
                                            break;
                                        }

                                    case 4:
                                        {
                                            ValuetoEdit = new decimal(39.37007874 * Conversion.Val(ValuetoEdit));
                                            break;
                                        }

                                    case 5:
                                        {
                                            ValuetoEdit = new decimal(3.280839895 * Conversion.Val(ValuetoEdit));
                                            break;
                                        }

                                    case 6:
                                        {
                                            ValuetoEdit = new decimal(1.0936132983 * Conversion.Val(ValuetoEdit));
                                            break;
                                        }
                                }

                                while (i <= Conversions.ToInteger(TextBoxMD.Text))
                                {
                                    FormatString += "0";
                                    i = checked(i + 1);
                                }

                                NewLateBinding.LateSet(cell, null, "value", new object[1] { Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(NewLateBinding.LateGet(cell, null, "value", new object[0], null, null, null), " | D = "), Strings.FormatNumber(ValuetoEdit, Conversions.ToInteger(TextBoxMD.Text), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)), " "), ComboBoxMD.Items[ComboBoxMD.SelectedIndex].ToString()), " | "), MaterialName) }, null, null);
                            }
                        }
                        else if (Conversions.ToBoolean(Operators.OrObject(Operators.OrObject(Operators.CompareObjectEqual(NewLateBinding.LateGet(cell, null, "Value", new object[0], null, null, null), My.Resources.Resources.ResourceManager.GetString("txt_Riegel" + ResourceLanguage), false), Operators.CompareObjectEqual(NewLateBinding.LateGet(cell, null, "Value", new object[0], null, null, null), My.Resources.Resources.ResourceManager.GetString("txt_Stützen" + ResourceLanguage), false)), Operators.CompareObjectEqual(NewLateBinding.LateGet(cell, null, "Value", new object[0], null, null, null), My.Resources.Resources.ResourceManager.GetString("txt_WeitereLinien" + ResourceLanguage), false))))
                            NewLateBinding.LateSet(cell, null, "value", new object[1] { Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(NewLateBinding.LateGet(cell, null, "value", new object[0], null, null, null), " | "), CRSE), " | "), MaterialName) }, null, null);
                    }
                }
            }
            finally
            {
                if (enumerator is IDisposable)
                    ((IDisposable)enumerator).Dispose();
            }
        }
        public string WriteLeibungDetail(object RangetoWrite, decimal lgt, string thick, decimal area, bool changethick)
        {
            string functionReturnValue;
            if (decimal.Compare(lgt, decimal.Zero) == 0 | Operators.CompareString(thick, "", false) == 0 | decimal.Compare(area, decimal.Zero) == 0)
            {
                functionReturnValue = "0";
            }
            else
            {
                switch (ComboBoxM.SelectedIndex)
                {
                    case 0:
                        {
                            lgt = decimal.Multiply(new decimal(1000L), lgt);
                            break;
                        }
                    case 1:
                        {
                            lgt = decimal.Multiply(new decimal(100L), lgt);
                            break;
                        }

                    case 2:
                        {
                            lgt = decimal.Multiply(new decimal(10L), lgt);
                            break;
                        }

                    case 3:
                        {
                            lgt = lgt;
                            break;
                        }

                    case 4:
                        {
                            lgt = new decimal(39.37007874 * Conversion.Val(lgt));
                            break;
                        }

                    case 5:
                        {
                            lgt = new decimal(3.280839895 * Conversion.Val(lgt));
                            break;
                        }

                    case 6:
                        {
                            lgt = new decimal(1.0936132983 * Conversion.Val(lgt));
                            break;
                        }
                }

                functionReturnValue = Strings.FormatNumber(lgt, Conversions.ToInteger(TextBoxM.Text), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + " " + ComboBoxM.Items[ComboBoxM.SelectedIndex].ToString();
                functionReturnValue = functionReturnValue + " x " + thick;
                switch (ComboBoxM2.SelectedIndex)
                {
                    case 0:
                        {
                            area = decimal.Multiply(new decimal(1000000L), area);
                            break;
                        }
                    case 1:
                        {
                            area = decimal.Multiply(new decimal(10000L), area);
                            break;
                        }

                    case 2:
                        {
                            area = decimal.Multiply(new decimal(100L), area);
                            break;
                        }

                    case 3:
                        {
                            area = area;
                            break;
                        }

                    case 4:
                        {
                            area = new decimal(1550.0031 * Conversion.Val(area));
                            break;
                        }

                    case 5:
                        {
                            area = new decimal(10.763910417 * Conversion.Val(area));
                            break;
                        }

                    case 6:
                        {
                            area = new decimal(1.1959900463 * Conversion.Val(area));
                            break;
                        }
                }

                functionReturnValue = functionReturnValue + " = " + Strings.FormatNumber(area, Conversions.ToInteger(TextBoxM2.Text), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + " " + ComboBoxM2.Items[ComboBoxM2.SelectedIndex].ToString();
            }

            return functionReturnValue;
        }

        #region Excelmethoden
        /// <remarks>
        /// Hier wird die Spaltenbreite des benutzten Bereichs eines Arbeitsblattes angepasst.
        /// Außerdem werden alle Spalten außer der ersten sowie die beiden ersten Zeilen zentriert gesetzt
        /// </remarks>
        public bool FormatColumnWidth(object ColumnsFromSheet)
        {
            NewLateBinding.LateCall(NewLateBinding.LateGet(NewLateBinding.LateGet(ColumnsFromSheet, null, "UsedRange", new object[0], null, null, null), null, "Columns", new object[0], null, null, null), null, "AutoFit", new object[0], null, null, null, true);
            var enumerator = ((System.Collections.IEnumerable)NewLateBinding.LateGet(NewLateBinding.LateGet(ColumnsFromSheet, null, "UsedRange", new object[0], null, null, null), null, "Columns", new object[0], null, null, null)).GetEnumerator();
            try
            {
                while (enumerator.MoveNext())
                {
                    object objekt = RuntimeHelpers.GetObjectValue(enumerator.Current);
                    NewLateBinding.LateSet(objekt, null, "ColumnWidth", new object[1] { Operators.AddObject(NewLateBinding.LateGet(objekt, null, "ColumnWidth", new object[0], null, null, null), 2) }, null, null);
                    int spalte = Conversions.ToInteger(NewLateBinding.LateGet(objekt, null, "column", new object[0], null, null, null));
                    if (spalte != 1)
                        NewLateBinding.LateSet(objekt, null, "HorizontalAlignment", new object[1] { XlHAlign.xlHAlignCenter }, null, null);
                    NewLateBinding.LateSetComplex(NewLateBinding.LateGet(objekt, null, "rows", new object[1] { 1 }, null, null, null), null, "horizontalalignment", new object[1] { XlHAlign.xlHAlignCenter }, null, null, false, true);
                    NewLateBinding.LateSetComplex(NewLateBinding.LateGet(objekt, null, "rows", new object[1] { 2 }, null, null, null), null, "horizontalalignment", new object[1] { XlHAlign.xlHAlignCenter }, null, null, false, true);
                }
            }
            finally
            {
                if (enumerator is IDisposable)
                    ((IDisposable)enumerator).Dispose();
            }

            return true;
        }
        /// <summary>
        /// Formatierung des Spalten-Breite im Deckblatt der Mengenermittlung
        /// </summary>
        /// <remarks>
        /// Zur Zellenbreite wird definitiv jeweils 3 dazugezählt.
        /// Die geradzahligen Spalten kriegen horrizontale Alignierung RECHTS, die übrigen LINKS
        /// </remarks>
        public bool FormatColumnWidthDeckblatt(object ColumnsFromSheet)
        {
            NewLateBinding.LateCall(NewLateBinding.LateGet(NewLateBinding.LateGet(ColumnsFromSheet, null, "UsedRange", new object[0], null, null, null), null, "Columns", new object[0], null, null, null), null, "AutoFit", new object[0], null, null, null, true);
            var enumerator = ((System.Collections.IEnumerable)NewLateBinding.LateGet(NewLateBinding.LateGet(ColumnsFromSheet, null, "UsedRange", new object[0], null, null, null), null, "Columns", new object[0], null, null, null)).GetEnumerator();
            try
            {
                while (enumerator.MoveNext())
                {
                    object objekt = RuntimeHelpers.GetObjectValue(enumerator.Current);
                    int n = Conversions.ToInteger(NewLateBinding.LateGet(objekt, null, "column", new object[0], null, null, null));
                    NewLateBinding.LateSetComplex(NewLateBinding.LateGet(objekt, null, "EntireColumn", new object[0], null, null, null), null, "ColumnWidth", new object[1] { Operators.AddObject(NewLateBinding.LateGet(NewLateBinding.LateGet(objekt, null, "EntireColumn", new object[0], null, null, null), null, "ColumnWidth", new object[0], null, null, null), 3) }, null, null, false, true);
                    if (n % 2 == 0)
                    {
                        NewLateBinding.LateSet(objekt, null, "HorizontalAlignment", new object[1] { XlHAlign.xlHAlignRight }, null, null);
                    }
                    else
                    {
                        NewLateBinding.LateSet(objekt, null, "HorizontalAlignment", new object[1] { XlHAlign.xlHAlignLeft }, null, null);
                    }
                }
            }
            finally
            {
                if (enumerator is IDisposable)
                    ((IDisposable)enumerator).Dispose();
            }

            NewLateBinding.LateSetComplex(NewLateBinding.LateGet(ColumnsFromSheet, null, "Range", new object[1] { "A1:G6" }, null, null, null), null, "HorizontalAlignment", new object[1] { XlHAlign.xlHAlignCenter }, null, null, false, true);
            return true;
        }
        #endregion
    }
}
