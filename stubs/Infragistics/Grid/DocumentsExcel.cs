// Stand-in for Infragistics.Documents.Excel: a workbook held in memory (sheets, rows, cells with values and formats) that saves as a real .xlsx through ClosedXML.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using ClosedXML.Excel;

namespace Infragistics.Documents.Excel
{
    public enum WorkbookFormat { Excel97To2003 = 0, Excel97To2003Template = 1, Excel2007 = 2, Excel2007MacroEnabled = 3, Excel2007Template = 4, Excel2007MacroEnabledTemplate = 5 }

    public class Workbook
    {
        public Workbook() : this(WorkbookFormat.Excel2007) { }
        public Workbook(WorkbookFormat format) { CurrentFormat = format; Worksheets = new WorksheetCollection(this); }

        public WorksheetCollection Worksheets { get; }
        public WorkbookFormat CurrentFormat { get; private set; }
        public CultureInfo Culture { get; set; } = CultureInfo.CurrentCulture;
        public void SetCurrentFormat(WorkbookFormat format) { CurrentFormat = format; }

        /// <summary>Writes the workbook as an Office Open XML file (the older binary format cannot be written; such a request also gets .xlsx content).</summary>
        public void Save(string fileName)
        {
            using (var fs = new FileStream(fileName, FileMode.Create, FileAccess.Write)) Save(fs);
        }

        public void Save(Stream stream)
        {
            using (var xb = new XLWorkbook())
            {
                if (Worksheets.Count == 0) Worksheets.Add("Sheet1");
                var used = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
                foreach (Worksheet ws in Worksheets)
                {
                    var name = SheetName(ws.Name, used);
                    var xs = xb.Worksheets.Add(name);
                    foreach (var row in ws.Rows.Stored())
                        foreach (var cell in row.Cells.Stored())
                        {
                            var xc = xs.Cell(row.Index + 1, cell.ColumnIndex + 1);
                            xc.Value = ToXl(cell.Value);
                            var fmt = ExcelFormat(cell.CellFormat.FormatString);
                            if (!string.IsNullOrEmpty(fmt)) xc.Style.NumberFormat.Format = fmt;
                            else if (cell.Value is DateTime d) xc.Style.NumberFormat.Format = d.TimeOfDay == TimeSpan.Zero ? "dd.mm.yyyy" : "dd.mm.yyyy hh:mm";
                            if (cell.CellFormat.Font.Bold) xc.Style.Font.Bold = true;
                        }
                    foreach (var col in ws.Columns.Stored())
                        if (col.Width > 0) xs.Column(col.Index + 1).Width = col.Width / 256.0;
                }
                xb.SaveAs(stream);
            }
        }

        private static string SheetName(string name, HashSet<string> used)
        {
            var n = Regex.Replace(string.IsNullOrEmpty(name) ? "Sheet" : name, @"[\[\]\*\?/\\:]", "_");
            if (n.Length > 31) n = n.Substring(0, 31);
            var b = n; int i = 1;
            while (used.Contains(n)) { var suffix = "_" + (++i); n = (b.Length + suffix.Length > 31 ? b.Substring(0, 31 - suffix.Length) : b) + suffix; }
            used.Add(n);
            return n;
        }

        private static XLCellValue ToXl(object v)
        {
            switch (v)
            {
                case null: return Blank.Value;
                case DBNull _: return Blank.Value;
                case string s: return s;
                case bool b: return b;
                case DateTime d: return d;
                case TimeSpan t: return t;
                case byte _: case sbyte _: case short _: case ushort _: case int _: case uint _: case long _: case ulong _: case float _: case double _: case decimal _:
                    return Convert.ToDouble(v, CultureInfo.InvariantCulture);
                default: return Convert.ToString(v, CultureInfo.CurrentCulture);
            }
        }

        /// <summary>A .NET format string as an Excel number format: standard ones (N2, C, d ...) are spelled out, custom ones pass as they are.</summary>
        internal static string ExcelFormat(string f)
        {
            if (string.IsNullOrEmpty(f)) return null;
            var m = Regex.Match(f, @"^([NnFfCcPp])(\d*)$");
            if (m.Success)
            {
                int digits = m.Groups[2].Value.Length > 0 ? int.Parse(m.Groups[2].Value, CultureInfo.InvariantCulture) : 2;
                var dec = digits > 0 ? "." + new string('0', digits) : "";
                switch (char.ToUpperInvariant(m.Groups[1].Value[0]))
                {
                    case 'N': return "#,##0" + dec;
                    case 'F': return "0" + dec;
                    case 'C': return "#,##0" + dec + " \"" + CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol + "\"";
                    case 'P': return "0" + dec + "%";
                }
            }
            switch (f)
            {
                case "d": return "dd.mm.yyyy";
                case "D": return "dddd, d. mmmm yyyy";
                case "g": return "dd.mm.yyyy hh:mm";
                case "G": return "dd.mm.yyyy hh:mm:ss";
                case "t": return "hh:mm";
                case "T": return "hh:mm:ss";
            }
            return f;
        }
    }

    public class WorksheetCollection : IEnumerable
    {
        private readonly Workbook workbook;
        private readonly List<Worksheet> list = new List<Worksheet>();
        internal WorksheetCollection(Workbook workbook) { this.workbook = workbook; }
        public int Count => list.Count;
        public Worksheet this[int index] => list[index];
        public Worksheet this[string name] => list.Find(w => string.Equals(w.Name, name, StringComparison.OrdinalIgnoreCase)) ?? throw new ArgumentException("Key not found: " + name);
        /// <summary>
        /// Any name is accepted here, even a duplicate, an empty name or one with characters Excel
        /// refuses, and Save changes such names only in the written file, whereas Infragistics's
        /// Add throws for them.
        /// </summary>
        public Worksheet Add(string name) { var w = new Worksheet(workbook, name); list.Add(w); return w; }
        public bool Exists(string name) => list.Exists(w => string.Equals(w.Name, name, StringComparison.OrdinalIgnoreCase));
        public void Remove(Worksheet ws) { list.Remove(ws); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public class Worksheet
    {
        internal Worksheet(Workbook workbook, string name) { Workbook = workbook; Name = name; Rows = new WorksheetRowCollection(this); Columns = new WorksheetColumnCollection(); }
        public Workbook Workbook { get; }
        public string Name { get; set; }
        public WorksheetRowCollection Rows { get; }
        public WorksheetColumnCollection Columns { get; }
        public int Index => Workbook.Worksheets.Cast<Worksheet>().ToList().IndexOf(this);
    }

    public class WorksheetRowCollection : IEnumerable
    {
        private readonly Worksheet sheet;
        private readonly SortedDictionary<int, WorksheetRow> rows = new SortedDictionary<int, WorksheetRow>();
        internal WorksheetRowCollection(Worksheet sheet) { this.sheet = sheet; }
        public WorksheetRow this[int index]
        {
            get
            {
                // Only negative indexes are refused; Infragistics also throws for an index past
                // the format's last row (65,535 for the 97-2003 formats, 1,048,575 for 2007).
                if (index < 0) throw new ArgumentOutOfRangeException(nameof(index));
                if (!rows.TryGetValue(index, out var r)) { r = new WorksheetRow(sheet, index); rows[index] = r; }
                return r;
            }
        }
        internal IEnumerable<WorksheetRow> Stored() => rows.Values;
        public IEnumerator GetEnumerator() => rows.Values.GetEnumerator();
    }

    public class WorksheetRow
    {
        internal WorksheetRow(Worksheet sheet, int index) { Worksheet = sheet; Index = index; Cells = new WorksheetCellCollection(this); }
        public Worksheet Worksheet { get; }
        public int Index { get; }
        public WorksheetCellCollection Cells { get; }
        /// <summary>
        /// Height is only stored: Save writes no row heights, whereas Infragistics saves a row
        /// height that has been set.
        /// </summary>
        public int Height { get; set; }
        public object GetCellValue(int columnIndex) => Cells[columnIndex].Value;
        public void SetCellValue(int columnIndex, object value) { Cells[columnIndex].Value = value; }
    }

    public class WorksheetCellCollection : IEnumerable
    {
        private readonly WorksheetRow row;
        private readonly SortedDictionary<int, WorksheetCell> cells = new SortedDictionary<int, WorksheetCell>();
        internal WorksheetCellCollection(WorksheetRow row) { this.row = row; }
        public WorksheetCell this[int index]
        {
            get
            {
                if (index < 0) throw new ArgumentOutOfRangeException(nameof(index));
                if (!cells.TryGetValue(index, out var c)) { c = new WorksheetCell(row, index); cells[index] = c; }
                return c;
            }
        }
        internal IEnumerable<WorksheetCell> Stored() => cells.Values;
        public IEnumerator GetEnumerator() => cells.Values.GetEnumerator();
    }

    public class WorksheetCell
    {
        internal WorksheetCell(WorksheetRow row, int columnIndex) { Row = row; ColumnIndex = columnIndex; }
        public WorksheetRow Row { get; }
        public int RowIndex => Row.Index;
        public int ColumnIndex { get; }
        public Worksheet Worksheet => Row.Worksheet;
        public object Value { get; set; }
        public WorksheetCellFormat CellFormat { get; } = new WorksheetCellFormat();
    }

    public class WorksheetCellFormat
    {
        public string FormatString { get; set; }
        public WorkbookFont Font { get; } = new WorkbookFont();
    }

    public class WorkbookFont
    {
        public bool Bold { get; set; }
    }

    public class WorksheetColumnCollection
    {
        private readonly SortedDictionary<int, WorksheetColumn> cols = new SortedDictionary<int, WorksheetColumn>();
        public WorksheetColumn this[int index]
        {
            // Any index is taken here, even a negative one, which Infragistics refuses with an
            // exception.
            get { if (!cols.TryGetValue(index, out var c)) { c = new WorksheetColumn(index); cols[index] = c; } return c; }
        }
        internal IEnumerable<WorksheetColumn> Stored() => cols.Values;
    }

    public class WorksheetColumn
    {
        internal WorksheetColumn(int index) { Index = index; }
        public int Index { get; }
        /// <summary>Width in 1/256 of a character, as Excel counts it.</summary>
        public int Width { get; set; }
    }
}
