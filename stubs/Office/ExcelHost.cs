// Stands in for the Excel program (ProgId Excel.Application): workbooks opened and saved through ClosedXML, named
// ranges, the active cell and its offsets, cells set and read; PrintOut and ExportAsFixedFormat write a PDF of the
// used cells (PDFsharp, through the Spooler). Charts are not kept (ClosedXML does not keep them).
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using ClosedXML.Excel;

namespace OfficeHosts
{
    [ComVisible(true), ProgId("Excel.Application")]
    public class ExcelApplication
    {
        internal readonly List<ExcelWorkbook> books = new List<ExcelWorkbook>();
        internal ExcelRange active;
        internal ExcelRange selection;

        public ExcelApplication() { Workbooks = new ExcelWorkbooks(this); RunningObjects.Register("Excel.Application", this); }

        public string Name => "Microsoft Excel";
        public string Version => "16.0";
        public bool Visible { get; set; }
        public bool DisplayAlerts { get; set; } = true;
        public bool ScreenUpdating { get; set; } = true;
        public bool Interactive { get; set; } = true;
        public ExcelWorkbooks Workbooks { get; }
        /// <summary>
        /// When no workbook is open this throws a COMException, where Excel's ActiveWorkbook gives
        /// Nothing; the active book here is the one last opened or activated.
        /// </summary>
        public ExcelWorkbook ActiveWorkbook => books.LastOrDefault() ?? throw new COMException("Keine Arbeitsmappe geöffnet.");
        public ExcelWorksheet ActiveSheet => ActiveWorkbook.ActiveSheet;
        public ExcelSheets Sheets => ActiveWorkbook.Worksheets;
        public ExcelSheets Worksheets => ActiveWorkbook.Worksheets;
        public ExcelRange ActiveCell => active != null && active.sheet.book.open ? active : (active = ActiveSheet.Cells(1, 1));
        public object Selection => selection ?? ActiveCell;

        public ExcelRange Range(object Cell1, object Cell2 = null) => ActiveSheet.Range(Cell1, Cell2);
        public ExcelRange Cells(object Row, object Column) => ActiveSheet.Cells(Row, Column);
        public ExcelRange Rows(object Row) => ActiveSheet.Rows[Row];

        /// <summary>Selects a named range (or an address) of the active workbook.</summary>
        public void Goto(object Reference = null, object Scroll = null)
        {
            var name = Convert.ToString(Reference);
            var book = ActiveWorkbook;
            IXLDefinedName dn;
            if (book.wb.DefinedNames.TryGetValue(name, out dn))
            {
                var r = dn.Ranges.First();
                var sheet = book.Sheet(r.Worksheet);
                new ExcelRange(sheet, r).Select();
                return;
            }
            foreach (var ws in book.wb.Worksheets)
                if (ws.DefinedNames.TryGetValue(name, out dn)) { new ExcelRange(book.Sheet(ws), dn.Ranges.First()).Select(); return; }
            Range(name).Select();
        }

        public void Quit()
        {
            // DisplayAlerts is not consulted: every workbook is closed without saving, whereas
            // Excel asks about unsaved changes when alerts are on.
            foreach (var b in books.ToList()) b.Close(false);
            RunningObjects.Revoke("Excel.Application", this);
        }
    }

    public class ExcelWorkbooks : IEnumerable
    {
        readonly ExcelApplication app;
        internal ExcelWorkbooks(ExcelApplication app) { this.app = app; }
        public int Count => app.books.Count;
        public ExcelWorkbook this[object Index] => Index is string s ? app.books.First(b => string.Equals(b.Name, s, StringComparison.OrdinalIgnoreCase)) : app.books[Convert.ToInt32(Index) - 1];

        public ExcelWorkbook Open(object Filename, object UpdateLinks = null, object ReadOnly = null, object Format = null, object Password = null,
            object WriteResPassword = null, object IgnoreReadOnlyRecommended = null, object Origin = null, object Delimiter = null, object Editable = null,
            object Notify = null, object Converter = null, object AddToMru = null, object Local = null, object CorruptLoad = null)
        {
            // Only Filename is read; ReadOnly, Password, UpdateLinks and the other arguments are
            // ignored here, unlike Excel, which honours them.
            var path = Path.GetFullPath(Convert.ToString(Filename));
            if (!File.Exists(path)) throw new COMException("Die Datei \"" + path + "\" wurde nicht gefunden.");
            var b = new ExcelWorkbook(app, new XLWorkbook(path), path);
            app.books.Add(b);
            return b;
        }

        public ExcelWorkbook Add(object Template = null)
        {
            var t = Template as string;
            XLWorkbook wb;
            if (!string.IsNullOrEmpty(t) && File.Exists(t)) wb = new XLWorkbook(t);
            else { wb = new XLWorkbook(); wb.AddWorksheet("Tabelle1"); }
            var b = new ExcelWorkbook(app, wb, null);
            app.books.Add(b);
            return b;
        }

        public IEnumerator GetEnumerator() => app.books.ToList().GetEnumerator();
    }

    public class ExcelWorkbook
    {
        internal readonly ExcelApplication app;
        internal readonly XLWorkbook wb;
        internal string path;
        internal bool open = true;
        readonly Dictionary<IXLWorksheet, ExcelWorksheet> sheets = new Dictionary<IXLWorksheet, ExcelWorksheet>();
        internal IXLWorksheet activeSheet;

        internal ExcelWorkbook(ExcelApplication app, XLWorkbook wb, string path) { this.app = app; this.wb = wb; this.path = path; }

        internal ExcelWorksheet Sheet(IXLWorksheet ws)
        {
            ExcelWorksheet s;
            if (!sheets.TryGetValue(ws, out s)) sheets[ws] = s = new ExcelWorksheet(this, ws);
            return s;
        }

        /// <summary>
        /// A new book's name follows its place in the list, so it can change when an earlier book
        /// closes; Excel numbers new books with a counter that keeps rising.
        /// </summary>
        public string Name => path == null ? "Mappe" + (app.books.IndexOf(this) + 1) : Path.GetFileName(path);
        public string FullName => path ?? Name;
        public bool Saved { get; set; } = true;
        public bool CheckCompatibility { get; set; } = true;
        public ExcelSheets Worksheets => new ExcelSheets(this);
        public ExcelSheets Sheets => Worksheets;
        public ExcelWorksheet ActiveSheet => Sheet(activeSheet != null && wb.Worksheets.Contains(activeSheet.Name) ? activeSheet : (activeSheet = wb.Worksheets.First()));

        public void Activate() { app.books.Remove(this); app.books.Add(this); }
        public void Save() { if (path == null) throw new COMException("Die Arbeitsmappe hat noch keinen Namen; SaveAs verwenden."); wb.SaveAs(path); Saved = true; }
        /// <summary>
        /// FileFormat is ignored here, while Excel saves in the format it names.
        /// </summary>
        public void SaveAs(object Filename, object FileFormat = null) { path = Path.GetFullPath(Convert.ToString(Filename)); Save(); }

        public void Close(object SaveChanges = null, object Filename = null, object RouteWorkbook = null)
        {
            if (WordDocument.IsGiven(Filename)) path = Path.GetFullPath(Convert.ToString(Filename));
            // With SaveChanges omitted the book closes without saving or asking; Excel prompts
            // about unsaved changes when alerts are on.
            if (WordDocument.IsGiven(SaveChanges) && Convert.ToBoolean(SaveChanges) && path != null) Save();
            open = false;
            app.books.Remove(this);
            wb.Dispose();
        }

        public void PrintOut(object From = null, object To = null, object Copies = null, object Preview = null, object ActivePrinter = null)
            => Spooler.Print(WordDocument.IsGiven(ActivePrinter) ? Convert.ToString(ActivePrinter) : null, Name,
                wb.Worksheets.SelectMany(w => Sheet(w).PrintText()), WordDocument.IsGiven(Copies) ? Convert.ToInt32(Copies) : 1);
    }

    public class ExcelSheets : IEnumerable
    {
        readonly ExcelWorkbook book;
        internal ExcelSheets(ExcelWorkbook book) { this.book = book; }
        public int Count => book.wb.Worksheets.Count;
        public ExcelWorksheet this[object Index] => book.Sheet(Index is string s ? book.wb.Worksheet(s) : book.wb.Worksheet(Convert.ToInt32(Index)));
        public ExcelWorksheet Add(object Before = null, object After = null, object Count = null, object Type = null)
        {
            // Before, After and Count are ignored: one sheet is appended at the end, whereas
            // Excel, given neither Before nor After, inserts it before the active sheet.
            var ws = book.wb.AddWorksheet("Tabelle" + (book.wb.Worksheets.Count + 1));
            var s = book.Sheet(ws);
            s.Activate();
            return s;
        }
        public IEnumerator GetEnumerator() => book.wb.Worksheets.Select(book.Sheet).ToList().GetEnumerator();
    }

    public class ExcelWorksheet
    {
        internal readonly ExcelWorkbook book;
        internal readonly IXLWorksheet ws;
        readonly Dictionary<string, ExcelChartObject> charts = new Dictionary<string, ExcelChartObject>(StringComparer.OrdinalIgnoreCase);
        internal ExcelWorksheet(ExcelWorkbook book, IXLWorksheet ws) { this.book = book; this.ws = ws; }

        public string Name { get => ws.Name; set => ws.Name = value; }
        public int Index => ws.Position;
        public ExcelRange Cells(object Row, object Column) => new ExcelRange(this, ws.Cell(Convert.ToInt32(Row), Convert.ToInt32(Column)).AsRange());
        public ExcelRange Range(object Cell1, object Cell2 = null)
        {
            if (Cell1 is ExcelRange a) return new ExcelRange(this, ws.Range(a.range.FirstCell().Address, ((ExcelRange)(Cell2 ?? Cell1)).range.LastCell().Address));
            var s = Convert.ToString(Cell1);
            return new ExcelRange(this, WordDocument.IsGiven(Cell2) ? ws.Range(s + ":" + Convert.ToString(Cell2)) : ws.Range(s));
        }
        public ExcelRows Rows => new ExcelRows(this);
        public ExcelColumns Columns => new ExcelColumns(this);
        public ExcelChartObject ChartObjects(object Index)
        {
            var k = Convert.ToString(Index);
            ExcelChartObject c;
            // An unknown chart index or name makes a new empty chart here; Excel raises an error
            // for it.
            if (!charts.TryGetValue(k, out c)) charts[k] = c = new ExcelChartObject();
            return c;
        }

        public void Activate() { book.activeSheet = ws; book.Activate(); }
        public void Select(object Replace = null) => Activate();
        public void Delete() { ws.Delete(); }

        public void Copy(object Before = null, object After = null)
        {
            var copy = ws.CopyTo(UniqueName(ws.Name));
            // With neither Before nor After the copy goes to the end of this workbook, unlike
            // Excel, which puts it into a new workbook.
            int pos = Before is ExcelWorksheet b ? b.ws.Position : After is ExcelWorksheet a ? a.ws.Position + 1 : book.wb.Worksheets.Count;
            copy.Position = Math.Max(1, Math.Min(pos, book.wb.Worksheets.Count));
            book.activeSheet = copy;
        }

        string UniqueName(string n)
        {
            for (int i = 2; ; i++) { var c = n + " (" + i + ")"; if (c.Length > 31) c = c.Substring(c.Length - 31); if (!book.wb.Worksheets.Contains(c)) return c; }
        }

        internal IEnumerable<string> PrintText()
        {
            yield return ws.Name;
            var used = ws.RangeUsed();
            if (used == null) yield break;
            foreach (var row in used.Rows()) yield return string.Join("\t", row.Cells().Select(c => c.GetFormattedString()));
        }

        public void PrintOut(object From = null, object To = null, object Copies = null, object Preview = null, object ActivePrinter = null)
            => Spooler.Print(WordDocument.IsGiven(ActivePrinter) ? Convert.ToString(ActivePrinter) : null, ws.Name, PrintText(), WordDocument.IsGiven(Copies) ? Convert.ToInt32(Copies) : 1);

        /// <summary>Type 0 is PDF.</summary>
        public void ExportAsFixedFormat(object Type, object Filename = null, object Quality = null, object IncludeDocProperties = null, object IgnorePrintAreas = null,
            object From = null, object To = null, object OpenAfterPublish = null) => TextPdf.Write(Convert.ToString(Filename), PrintText());
    }

    public class ExcelRows
    {
        readonly ExcelWorksheet sheet;
        internal ExcelRows(ExcelWorksheet sheet) { this.sheet = sheet; }
        public int Count => XLHelper.MaxRowNumber;
        public ExcelRange this[object Index] => new ExcelRange(sheet, sheet.ws.Row(Convert.ToInt32(Index)).AsRange());
    }

    public class ExcelColumns
    {
        readonly ExcelWorksheet sheet;
        internal ExcelColumns(ExcelWorksheet sheet) { this.sheet = sheet; }
        public int Count => XLHelper.MaxColumnNumber;
        public ExcelColumn this[object Index] => new ExcelColumn(Index is string s ? sheet.ws.Column(s) : sheet.ws.Column(Convert.ToInt32(Index)));
    }

    public class ExcelColumn
    {
        readonly IXLColumn col;
        internal ExcelColumn(IXLColumn col) { this.col = col; }
        public double ColumnWidth { get => col.Width; set => col.Width = value; }
        public void AutoFit() => col.AdjustToContents();
    }

    /// <summary>A chart's frame: ClosedXML keeps no charts, so it has a width and no series.</summary>
    public class ExcelChartObject
    {
        public double Width { get; set; } = 480;
        public double Height { get; set; } = 288;
        public ExcelChartObject Chart => this;
        /// <summary>
        /// Always empty (Count 0), since no chart data is kept; in Excel it lists the chart's
        /// series.
        /// </summary>
        public ExcelSeriesCollection SeriesCollection(object Index = null) => new ExcelSeriesCollection();
    }

    public class ExcelSeriesCollection { public int Count => 0; }

    public class ExcelInterior
    {
        readonly IXLRange range;
        internal ExcelInterior(IXLRange range) { this.range = range; }
        public object ColorIndex
        {
            // The getter always answers 0, and the setter ignores values outside 1 to 56,
            // including xlColorIndexNone, which clears the fill in Excel.
            get => 0;
            set { var i = Convert.ToInt32(value); if (i > 0 && i <= 56) range.Style.Fill.BackgroundColor = XLColor.FromIndex(i - 1); }
        }
        public object Color { get; set; }
    }

    public class ExcelFont
    {
        readonly IXLRange range;
        internal ExcelFont(IXLRange range) { this.range = range; }
        public object Bold { get => range.FirstCell().Style.Font.Bold; set => range.Style.Font.Bold = Convert.ToBoolean(value); }
        public object Italic { get => range.FirstCell().Style.Font.Italic; set => range.Style.Font.Italic = Convert.ToBoolean(value); }
        public object Size { get => range.FirstCell().Style.Font.FontSize; set => range.Style.Font.FontSize = Convert.ToDouble(value); }
    }

    public class ExcelRange : IEnumerable
    {
        internal readonly ExcelWorksheet sheet;
        internal readonly IXLRange range;
        internal ExcelRange(ExcelWorksheet sheet, IXLRange range) { this.sheet = sheet; this.range = range; }
        IXLCell First => range.FirstCell();

        public object Value
        {
            get
            {
                // Only the first cell is read, so a multi-cell range gives one value here, where
                // Excel gives a two-dimensional array.
                var v = First.Value;
                if (v.IsBlank) return null;
                if (v.IsNumber) return v.GetNumber();
                if (v.IsDateTime) return v.GetDateTime();
                if (v.IsBoolean) return v.GetBoolean();
                if (v.IsTimeSpan) return v.GetTimeSpan().TotalDays;
                return v.ToString();
            }
            set
            {
                XLCellValue v;
                if (value == null || value is DBNull) v = Blank.Value;
                else if (value is string s) v = s;
                else if (value is DateTime d) v = d;
                else if (value is bool b) v = b;
                else if (value is IConvertible) v = Convert.ToDouble(value);
                else v = Convert.ToString(value);
                range.Value = v;
            }
        }

        public object Value2 { get => Value; set => Value = value; }
        public string Text => First.GetFormattedString();
        public string Formula { get => First.HasFormula ? "=" + First.FormulaA1 : Convert.ToString(Value); set { if (value != null && value.StartsWith("=")) range.FormulaA1 = value.Substring(1); else Value = value; } }
        public int Row => First.Address.RowNumber;
        public int Column => First.Address.ColumnNumber;
        public int Count => range.Cells().Count();
        public ExcelInterior Interior => new ExcelInterior(range);
        public ExcelFont Font => new ExcelFont(range);
        public object NumberFormat { get => First.Style.NumberFormat.Format; set => range.Style.NumberFormat.Format = Convert.ToString(value); }
        public object HorizontalAlignment { get; set; }

        public string Address(object RowAbsolute = null, object ColumnAbsolute = null)
        {
            bool ra = !WordDocument.IsGiven(RowAbsolute) || Convert.ToBoolean(RowAbsolute), ca = !WordDocument.IsGiven(ColumnAbsolute) || Convert.ToBoolean(ColumnAbsolute);
            string Cell(IXLAddress a) => (ca ? "$" : "") + a.ColumnLetter + (ra ? "$" : "") + a.RowNumber;
            var f = Cell(range.RangeAddress.FirstAddress); var l = Cell(range.RangeAddress.LastAddress);
            return f == l ? f : f + ":" + l;
        }

        public ExcelRange Offset(object RowOffset = null, object ColumnOffset = null)
        {
            int r = WordDocument.IsGiven(RowOffset) ? Convert.ToInt32(RowOffset) : 0, c = WordDocument.IsGiven(ColumnOffset) ? Convert.ToInt32(ColumnOffset) : 0;
            var a = range.RangeAddress;
            return new ExcelRange(sheet, sheet.ws.Range(a.FirstAddress.RowNumber + r, a.FirstAddress.ColumnNumber + c, a.LastAddress.RowNumber + r, a.LastAddress.ColumnNumber + c));
        }

        public ExcelRange Cells(object Row, object Column) => new ExcelRange(sheet, First.CellBelow(Convert.ToInt32(Row) - 1).CellRight(Convert.ToInt32(Column) - 1).AsRange());

        /// <summary>Like Ctrl+arrow: xlUp -4162, xlDown -4121, xlToLeft -4159, xlToRight -4161.</summary>
        public ExcelRange End(object Direction)
        {
            var c = First;
            int dir = Convert.ToInt32(Direction);
            Func<IXLCell, IXLCell> step = dir == -4162 ? (x => x.Address.RowNumber > 1 ? x.CellAbove() : null)
                : dir == -4121 ? (x => x.Address.RowNumber < XLHelper.MaxRowNumber ? x.CellBelow() : null)
                : dir == -4159 ? (x => x.Address.ColumnNumber > 1 ? x.CellLeft() : null)
                : (x => x.Address.ColumnNumber < XLHelper.MaxColumnNumber ? x.CellRight() : null);
            if (dir == -4162 && c.IsEmpty())
            {
                var last = sheet.ws.Column(c.Address.ColumnNumber).LastCellUsed();
                return new ExcelRange(sheet, (last != null && last.Address.RowNumber < c.Address.RowNumber ? last : sheet.ws.Cell(1, c.Address.ColumnNumber)).AsRange());
            }
            IXLCell n;
            bool filled = !c.IsEmpty();
            while ((n = step(c)) != null && (!n.IsEmpty()) == filled) c = n;
            if (!filled && n != null) c = n;
            return new ExcelRange(sheet, c.AsRange());
        }

        public void Select()
        {
            sheet.Activate();
            sheet.book.app.active = new ExcelRange(sheet, First.AsRange());
            sheet.book.app.selection = this;
        }

        public void Activate() => Select();
        public void Clear() => range.Clear();
        public void ClearContents() => range.Clear(XLClearOptions.Contents);

        /// <summary>Deletes whole rows when the range is rows, else the cells shifting up.</summary>
        public void Delete(object Shift = null)
        {
            var a = range.RangeAddress;
            // With Shift omitted, Excel picks the direction from the range's shape; here cells
            // shift up unless Shift is xlToLeft (-4159), and only full-width ranges are removed as
            // whole rows.
            if (a.FirstAddress.ColumnNumber == 1 && a.LastAddress.ColumnNumber == XLHelper.MaxColumnNumber) sheet.ws.Rows(a.FirstAddress.RowNumber, a.LastAddress.RowNumber).Delete();
            else range.Delete(WordDocument.IsGiven(Shift) && Convert.ToInt32(Shift) == -4159 ? XLShiftDeletedCells.ShiftCellsLeft : XLShiftDeletedCells.ShiftCellsUp);
        }

        public void Insert(object Shift = null)
        {
            var a = range.RangeAddress;
            // Shift is ignored and whole rows are always inserted above the first row, one per row
            // of the range; Excel inserts only cells for a partial range.
            sheet.ws.Row(a.FirstAddress.RowNumber).InsertRowsAbove(a.LastAddress.RowNumber - a.FirstAddress.RowNumber + 1);
        }

        public IEnumerator GetEnumerator() => range.Cells().Select(c => new ExcelRange(sheet, c.AsRange())).ToList().GetEnumerator();
    }
}
