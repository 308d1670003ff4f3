// Stands in for Microsoft Excel (Microsoft.Office.Interop.Excel), a host program that cannot run here.
// Only the members the parts call. A workbook keeps the values the code writes into its cells (rows can be
// deleted, ranges found by address, End(xlUp), Sum); fonts, colours, borders, widths and outline groups only
// look and are taken and dropped. When Excel is made visible, each sheet is written as a plain CSV file
// "<workbook> - <sheet>.csv" in the current folder. Member names are found ignoring case, as Excel's are.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Dynamic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Text;

namespace Microsoft.Office.Interop.Excel
{
    public enum XlHAlign { xlHAlignCenter, xlHAlignLeft, xlHAlignRight }
    public enum XlSummaryRow { xlSummaryAbove, xlSummaryBelow }
    public enum XlDirection { xlUp }
    public enum XlBordersIndex { xlEdgeTop, xlEdgeBottom }
    public enum XlLineStyle { xlContinuous, xlDash, xlLineStyleNone }
    public enum XlBorderWeight { xlThin, xlMedium }

    // Late-bound calls reach the members whatever the case of the name.
    public abstract class Late : DynamicObject
    {
        MemberInfo Find(string name, MemberTypes kind) => GetType().GetMember(name, kind, BindingFlags.Public | BindingFlags.Instance | BindingFlags.IgnoreCase).FirstOrDefault();
        public override bool TryGetMember(GetMemberBinder b, out object result)
        {
            var p = Find(b.Name, MemberTypes.Property) as PropertyInfo;
            result = p?.GetValue(this);
            return p != null;
        }
        public override bool TrySetMember(SetMemberBinder b, object value)
        {
            var p = Find(b.Name, MemberTypes.Property) as PropertyInfo;
            p?.SetValue(this, value);
            return p != null;
        }
        public override bool TryInvokeMember(InvokeMemberBinder b, object[] args, out object result)
        {
            var m = Find(b.Name, MemberTypes.Method) as MethodInfo;
            result = m?.Invoke(this, args);
            return m != null;
        }
    }

    public class Application : Late
    {
        int books;
        readonly List<Workbook> list = new List<Workbook>();
        bool visible;
        public Workbooks Workbooks => new Workbooks(this);
        public WorksheetFunction WorksheetFunction => new WorksheetFunction();
        public bool Visible
        {
            get => visible;
            set { visible = value; if (value) foreach (var b in list) b.WritePlainFiles(); }
        }
        public void Quit() => list.Clear();
        internal Workbook NewBook() { var b = new Workbook("Book" + ++books); list.Add(b); return b; }
    }

    public class Workbooks : Late
    {
        readonly Application app;
        internal Workbooks(Application app) => this.app = app;
        /// <summary>
        /// The Template argument is ignored here, unlike Excel, which builds the new workbook from
        /// the template file or sheet type passed in it.
        /// </summary>
        public Workbook Add(object Template = null) => app.NewBook();
    }

    public class Workbook : Late
    {
        public string Name { get; }
        public Worksheets Worksheets { get; }
        internal Workbook(string name) { Name = name; Worksheets = new Worksheets(); Worksheets.Add(); }
        internal void WritePlainFiles()
        {
            foreach (var s in Worksheets.List)
                File.WriteAllText(Path.Combine(Environment.CurrentDirectory, Name + " - " + s.Name + ".csv"), s.Csv(), Encoding.UTF8);
        }
    }

    public class Worksheets : Late, IEnumerable
    {
        internal readonly List<Worksheet> List = new List<Worksheet>();
        int made;
        /// <summary>
        /// Only a sheet number works here, because a sheet name makes Convert.ToInt32 throw a
        /// FormatException; Excel also finds a worksheet by its name.
        /// </summary>
        public Worksheet this[object Index] => List[Convert.ToInt32(Index) - 1];
        public Worksheet Add(object Before = null, object After = null)
        {
            var s = new Worksheet("Sheet" + ++made);
            // With neither Before nor After the new sheet goes first here, whereas Excel puts it
            // before the active sheet; a Before or After sheet that is not in this list also lands
            // first.
            int at = Before != null ? List.IndexOf((Worksheet)Before) : After != null ? List.IndexOf((Worksheet)After) + 1 : 0;
            List.Insert(Math.Max(at, 0), s);
            return s;
        }
        public IEnumerator GetEnumerator() => List.GetEnumerator();
    }

    public class Worksheet : Late
    {
        internal const int MaxRow = 1048576, MaxColumn = 16384;
        internal Dictionary<(int, int), object> Values = new Dictionary<(int, int), object>();
        internal Worksheet(string name) => Name = name;
        public string Name { get; set; }
        public Outline Outline { get; } = new Outline();
        public Range Cells => new Range(this, 1, 1, MaxRow, MaxColumn, Range.Kind.Cells);
        public Range Range => Cells;
        public Range Rows => new Range(this, 1, 1, MaxRow, MaxColumn, Range.Kind.Rows);
        /// <summary>
        /// The used range here always starts at A1 and reaches the highest filled row and column;
        /// Excel's starts at the first used cell, so it can begin below or to the right of A1.
        /// </summary>
        public Range UsedRange => Values.Count == 0 ? Cells[1, 1] : new Range(this, 1, 1, Values.Keys.Max(k => k.Item1), Values.Keys.Max(k => k.Item2), Range.Kind.Cells);

        internal void DeleteRows(int first, int last) =>
            Values = Values.Where(v => v.Key.Item1 < first || v.Key.Item1 > last)
                .ToDictionary(v => v.Key.Item1 > last ? (v.Key.Item1 - (last - first + 1), v.Key.Item2) : v.Key, v => v.Value);

        internal string Csv()
        {
            var text = new StringBuilder();
            if (Values.Count == 0) return "";
            int rows = Values.Keys.Max(k => k.Item1), columns = Values.Keys.Max(k => k.Item2);
            for (int r = 1; r <= rows; r++)
                text.AppendLine(string.Join(",", Enumerable.Range(1, columns).Select(c => Field(Values.TryGetValue((r, c), out var v) ? Convert.ToString(v) : ""))));
            return text.ToString();
        }
        static string Field(string s) => s.IndexOfAny(new[] { ',', '"', '\n' }) < 0 ? s : "\"" + s.Replace("\"", "\"\"") + "\"";
    }

    public class Outline : Late { public XlSummaryRow SummaryRow { get; set; } }
    public class WorksheetFunction : Late
    {
        public double Sum(Range Arg1) => Arg1.Cast<Range>().Select(c => c.Value).Where(v => v != null && Microsoft.VisualBasic.Information.IsNumeric(v)).Sum(v => Convert.ToDouble(v));
    }
    // Fonts, fills and borders only look: what is set is taken and dropped.
    public class Style : Late
    {
        public object Size { get; set; }
        public object ColorIndex { get; set; }
        public object Color { get; set; }
        public object Bold { get; set; }
        public object LineStyle { get; set; }
        public object Weight { get; set; }
    }

    // A block of cells from (R1, C1) to (R2, C2); as Rows or Columns it counts and lists whole rows or columns.
    public class Range : Late, IEnumerable
    {
        internal enum Kind { Cells, Rows, Columns }
        readonly Worksheet sheet;
        readonly int r1, c1, r2, c2;
        readonly Kind kind;
        internal Range(Worksheet sheet, int r1, int c1, int r2, int c2, Kind kind = Kind.Cells)
        {
            this.sheet = sheet; this.r1 = Math.Min(r1, r2); this.c1 = Math.Min(c1, c2); this.r2 = Math.Max(r1, r2); this.c2 = Math.Max(c1, c2); this.kind = kind;
        }

        public Worksheet Worksheet => sheet;
        public int Row => r1;
        public int Column => c1;
        public int Count => kind == Kind.Rows ? r2 - r1 + 1 : kind == Kind.Columns ? c2 - c1 + 1 : (r2 - r1 + 1) * (c2 - c1 + 1);
        /// <summary>
        /// Only the top-left cell is read or written, even for a block; Excel reads a multi-cell
        /// range as a two-dimensional array and writes a single value into every cell of it.
        /// </summary>
        public object Value
        {
            get => sheet.Values.TryGetValue((r1, c1), out var v) ? v : null;
            set { if (value == null) sheet.Values.Remove((r1, c1)); else sheet.Values[(r1, c1)] = value; }
        }
        /// <summary>
        /// Text here is the stored value converted to a string, with NumberFormat ignored, whereas
        /// Excel returns the cell as it is displayed under its format.
        /// </summary>
        public string Text => Convert.ToString(Value);
        public Range Cells => new Range(sheet, r1, c1, r2, c2);
        public Range Rows => new Range(sheet, r1, c1, r2, c2, Kind.Rows);
        public Range Columns => new Range(sheet, r1, c1, r2, c2, Kind.Columns);
        /// <summary>
        /// Count on these ranges counts rows or columns, for example 1 for one entire row, whereas
        /// Excel's Range.Count counts cells, 16384 for one row; only Rows.Count and Columns.Count
        /// give rows or columns there.
        /// </summary>
        public Range EntireRow => new Range(sheet, r1, 1, r2, Worksheet.MaxColumn, Kind.Rows);
        public Range EntireColumn => new Range(sheet, 1, c1, Worksheet.MaxRow, c2, Kind.Columns);
        public RangeEnd End => new RangeEnd(this);
        /// <summary>
        /// Only row ranges (EntireRow, Rows, a "3:5" address) are deleted here; Delete on a cell
        /// block or on whole columns does nothing, whereas Excel removes those cells and shifts the
        /// ones after them.
        /// </summary>
        public void Delete() { if (kind == Kind.Rows) sheet.DeleteRows(r1, r2); }

        // A cell (row, column) of the block; one number: the n-th row, column or cell; text: an address
        // ("A1:G6", "B7", "3:5"); two ranges: the block that spans both.
        public Range this[object RowIndex, object ColumnIndex = null]
        {
            get
            {
                if (RowIndex is Range a) { var b = ColumnIndex as Range ?? a; return new Range(sheet, Math.Min(a.r1, b.r1), Math.Min(a.c1, b.c1), Math.Max(a.r2, b.r2), Math.Max(a.c2, b.c2)); }
                // With a text address the second argument is ignored, so ["A1", "C3"] gives only
                // A1; Excel returns the block that spans both addresses.
                if (RowIndex is string address) return Address(address);
                int n = Convert.ToInt32(RowIndex);
                if (ColumnIndex != null) return new Range(sheet, r1 + n - 1, c1 + Convert.ToInt32(ColumnIndex) - 1, r1 + n - 1, c1 + Convert.ToInt32(ColumnIndex) - 1);
                if (kind == Kind.Rows) return new Range(sheet, r1 + n - 1, c1, r1 + n - 1, c2, Kind.Rows);
                if (kind == Kind.Columns) return new Range(sheet, r1, c1 + n - 1, r2, c1 + n - 1, Kind.Columns);
                int w = c2 - c1 + 1;
                return this[(n - 1) / w + 1, (n - 1) % w + 1];
            }
        }

        Range Address(string address)
        {
            var parts = address.Split(':').Select(Point).ToArray();
            var last = parts[parts.Length - 1];
            return new Range(sheet, parts[0].Item1 ?? 1, parts[0].Item2 ?? 1, last.Item1 ?? Worksheet.MaxRow, last.Item2 ?? Worksheet.MaxColumn, parts[0].Item2 == null ? Kind.Rows : Kind.Cells);
        }
        static (int?, int?) Point(string p)
        {
            string letters = new string(p.TakeWhile(char.IsLetter).ToArray()).ToUpperInvariant(), digits = p.Substring(letters.Length);
            int? column = letters.Length == 0 ? (int?)null : letters.Aggregate(0, (n, ch) => n * 26 + ch - 'A' + 1);
            return (digits.Length == 0 ? (int?)null : int.Parse(digits), column);
        }

        public IEnumerator GetEnumerator()
        {
            if (kind == Kind.Rows) return Enumerable.Range(1, Count).Select(i => this[i]).GetEnumerator();
            if (kind == Kind.Columns) return Enumerable.Range(1, Count).Select(i => this[i]).GetEnumerator();
            return (from r in Enumerable.Range(r1, r2 - r1 + 1) from c in Enumerable.Range(c1, c2 - c1 + 1) select new Range(sheet, r, c, r, c)).GetEnumerator();
        }

        public object IndentLevel { get; set; }
        public object NumberFormat { get; set; }
        public object HorizontalAlignment { get; set; }
        public object ColumnWidth { get; set; } = 8.43;
        public Style Font => new Style();
        public Style Interior => new Style();
        public Style Borders(object Index) => new Style();
        public void AutoFit() { }
        public void Group() { }
    }

    public class RangeEnd
    {
        readonly Range from;
        internal RangeEnd(Range from) => this.from = from;
        // xlUp: the nearest filled cell at or above, else the cell in row 1.
        public Range this[XlDirection Direction]
        {
            get
            {
                var s = from.Worksheet;
                // From a filled start cell this returns that cell itself, whereas Excel's
                // End(xlUp) moves up to the top of the filled block or to the next filled cell
                // above.
                int r = from.Row;
                while (r > 1 && !s.Values.ContainsKey((r, from.Column))) r--;
                return s.Cells[r, from.Column];
            }
        }
    }
}
