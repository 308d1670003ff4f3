// Stands in for Microsoft Word (Microsoft.Office.Interop.Word), a host program that cannot run here.
// Only the members the parts call. A document is made from a plain-text template: {{tag}} or
// {{tag|dropdown:A;B}} / {{tag|checkbox}} / {{tag|picture}} are content controls, a line
// [[table COLS ROWS]] is a table. What the code writes is kept; when Word is made visible each
// document is written as plain text beside its template (<template>.txt) and shown in a window.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;

namespace Microsoft.Office.Interop.Word
{
    public enum WdAlertLevel { wdAlertsMessageBox = -2 }
    public enum WdContentControlType { wdContentControlPicture = 2 }
    public enum WdWindowState { wdWindowStateNormal = 0 }

    public class Application
    {
        readonly Documents docs = new Documents();
        System.Windows.Forms.Form window;
        bool visible;
        /// <summary>
        /// DisplayAlerts and WindowState are only stored here and change nothing, not even the
        /// window shown when Word is made visible.
        /// </summary>
        public WdAlertLevel DisplayAlerts { get; set; }
        public WdWindowState WindowState { get; set; }
        public Documents Documents => docs;
        public bool Visible
        {
            get => visible;
            set { visible = value; if (value) Show(); }
        }
        public void Activate() => window?.Activate();
        /// <summary>
        /// The arguments are ignored and every document is dropped without saving, whereas Word
        /// saves, discards or prompts as SaveChanges asks.
        /// </summary>
        public void Quit(object SaveChanges = null, object OriginalFormat = null, object RouteDocument = null)
        {
            docs.Items.Clear();
            window?.Close();
            window = null;
        }
        void Show()
        {
            var text = new StringBuilder();
            foreach (var d in docs.Items) { d.WritePlainFile(); text.AppendLine(d.Render()); }
            if (window == null || window.IsDisposed)
            {
                window = new System.Windows.Forms.Form { Text = "Word", Width = 700, Height = 600 };
                window.Controls.Add(new System.Windows.Forms.TextBox { Multiline = true, ReadOnly = true, ScrollBars = System.Windows.Forms.ScrollBars.Both, Dock = System.Windows.Forms.DockStyle.Fill });
                window.Show();
            }
            window.Controls[0].Text = text.ToString().Replace("\n", "\r\n").Replace("\r\r\n", "\r\n");
        }
    }

    public class Documents
    {
        internal readonly List<Document> Items = new List<Document>();
        /// <summary>
        /// Only Template is used, and it is read as a plain-text file; NewTemplate, DocumentType
        /// and Visible are ignored, and a document added without a template stays empty.
        /// </summary>
        public Document Add(object Template = null, object NewTemplate = null, object DocumentType = null, object Visible = null)
        {
            var d = new Document(Template as string);
            Items.Add(d);
            return d;
        }
    }

    public class Document
    {
        readonly string template;
        // Each part is a text line (with controls) or a table.
        internal readonly List<object> Parts = new List<object>();
        readonly List<ContentControl> controls = new List<ContentControl>();
        readonly List<Table> tables = new List<Table>();
        internal readonly InlineShapes Pictures = new InlineShapes(null);

        internal Document(string templatePath)
        {
            template = templatePath;
            if (templatePath == null) return;
            foreach (var line in File.ReadAllLines(templatePath, Encoding.UTF8))
            {
                var t = Regex.Match(line.Trim(), @"^\[\[table (\d+) (\d+)\]\]$");
                if (t.Success) { var tb = new Table(this, int.Parse(t.Groups[1].Value), int.Parse(t.Groups[2].Value)); tables.Add(tb); Parts.Add(tb); continue; }
                var pieces = new List<object>();
                int at = 0;
                foreach (Match m in Regex.Matches(line, @"\{\{([^}|]*)(?:\|([a-z]+)(?::([^}]*))?)?\}\}"))
                {
                    pieces.Add(line.Substring(at, m.Index - at));
                    var c = new ContentControl(m.Groups[1].Value, m.Groups[2].Value, m.Groups[3].Value);
                    controls.Add(c);
                    pieces.Add(c);
                    at = m.Index + m.Length;
                }
                pieces.Add(line.Substring(at));
                Parts.Add(pieces);
            }
        }

        public ContentControls ContentControls => new ContentControls(controls);
        public ContentControls SelectContentControlsByTag(string Tag) => new ContentControls(controls.Where(c => c.Tag == Tag));
        public Tables Tables => new Tables(tables);
        public InlineShapes InlineShapes => Pictures;
        /// <summary>
        /// Close does nothing here, so the document stays in Documents and is still rendered and
        /// written when Word is made visible; Word closes it and removes it from the collection.
        /// </summary>
        public void Close(object SaveChanges = null, object OriginalFormat = null, object RouteDocument = null) { }

        internal void RemoveTable(Table t) { tables.Remove(t); Parts.Remove(t); }

        internal string Render()
        {
            var sb = new StringBuilder();
            foreach (var p in Parts)
            {
                if (p is Table t) { foreach (var row in t.Cells) sb.AppendLine(string.Join(" | ", row.Select(c => c.Range.Text))); continue; }
                foreach (var piece in (List<object>)p) sb.Append(piece is ContentControl c ? c.Shown() : (string)piece);
                sb.AppendLine();
            }
            return sb.ToString();
        }

        internal void WritePlainFile()
        {
            if (template != null) File.WriteAllText(Path.ChangeExtension(template, ".txt"), Render(), Encoding.UTF8);
        }
    }

    public class ContentControls : IEnumerable
    {
        readonly List<ContentControl> items;
        internal ContentControls(IEnumerable<ContentControl> list) { items = list.ToList(); }
        public int Count => items.Count;
        public IEnumerator GetEnumerator() => items.GetEnumerator();
    }

    public class ContentControl
    {
        internal readonly string Tag;
        readonly string kind;
        internal ContentControl(string tag, string kind, string entries)
        {
            Tag = tag;
            this.kind = kind;
            Range = new Range();
            DropdownListEntries = new ContentControlListEntries(this, (entries ?? "").Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries));
        }
        public Range Range { get; }
        public bool Checked { get; set; }
        public ContentControlListEntries DropdownListEntries { get; }
        public WdContentControlType Type => kind == "picture" ? WdContentControlType.wdContentControlPicture : 0;
        internal string Shown()
        {
            if (kind == "checkbox") return Checked ? "[x]" : "[ ]";
            if (kind == "picture") return string.Join(" ", Range.InlineShapes.Items.Select(s => "[picture " + s.FileName + "]"));
            return Range.Text;
        }
    }

    public class ContentControlListEntries
    {
        readonly ContentControl owner;
        readonly string[] entries;
        internal ContentControlListEntries(ContentControl owner, string[] entries) { this.owner = owner; this.entries = entries; }
        public ContentControlListEntry this[int Index] => new ContentControlListEntry(owner, entries[Index - 1]);
    }

    public class ContentControlListEntry
    {
        readonly ContentControl owner;
        readonly string text;
        internal ContentControlListEntry(ContentControl owner, string text) { this.owner = owner; this.text = text; }
        public void Select() => owner.Range.Text = text;
    }

    public class Range
    {
        public string Text { get; set; } = "";
        public InlineShapes InlineShapes { get; }
        public Range() { InlineShapes = new InlineShapes(this); }
        public void Delete() { Text = ""; InlineShapes.Items.Clear(); }
    }

    public class InlineShapes
    {
        readonly Range owner;
        internal readonly List<InlineShape> Items = new List<InlineShape>();
        internal InlineShapes(Range owner) { this.owner = owner; }
        public int Count => Items.Count;
        public InlineShape this[int Index] => Items[Index - 1];
        /// <summary>
        /// LinkToFile and SaveWithDocument are ignored and the file is never opened, so a missing
        /// picture file is simply recorded by name; Word raises an error when the file cannot be
        /// found.
        /// </summary>
        public InlineShape AddPicture(string FileName, object LinkToFile = null, object SaveWithDocument = null, object Range = null)
        {
            var target = (Range as Range)?.InlineShapes ?? this;
            var s = new InlineShape(target, FileName);
            target.Items.Add(s);
            return s;
        }
    }

    public class InlineShape
    {
        readonly InlineShapes owner;
        internal readonly string FileName;
        internal InlineShape(InlineShapes owner, string file) { this.owner = owner; FileName = file; }
        public void Delete() => owner.Items.Remove(this);
    }

    public class Tables
    {
        readonly List<Table> items;
        internal Tables(List<Table> list) { items = list; }
        public Table this[int Index] => items[Index - 1];
    }

    public class Table
    {
        readonly Document doc;
        readonly int columns;
        internal readonly List<Cell[]> Cells = new List<Cell[]>();
        internal Table(Document doc, int columns, int rows)
        {
            this.doc = doc;
            this.columns = columns;
            Rows = new Rows(this);
            for (int i = 0; i < rows; i++) Rows.Add();
        }
        public Rows Rows { get; }
        public Cell Cell(int Row, int Column)
        {
            // Word reports this case as a COMException; here it is an ArgumentException with the
            // same message, so a catch written for COMException does not catch it.
            if (Row < 1 || Row > Cells.Count || Column < 1 || Column > columns) throw new ArgumentException("The requested member of the collection does not exist.");
            return Cells[Row - 1][Column - 1];
        }
        public void Delete() => doc.RemoveTable(this);
        internal Cell[] NewRow() => Enumerable.Range(0, columns).Select(_ => new Cell()).ToArray();
    }

    public class Rows
    {
        readonly Table table;
        internal Rows(Table table) { this.table = table; }
        public int Count => table.Cells.Count;
        /// <summary>
        /// BeforeRow is ignored and the new row is always appended at the end, whereas Word inserts
        /// it before the given row.
        /// </summary>
        public void Add(object BeforeRow = null) => table.Cells.Add(table.NewRow());
    }

    public class Cell
    {
        public Range Range { get; } = new Range();
    }
}
