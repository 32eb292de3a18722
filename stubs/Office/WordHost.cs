// Stands in for the Word program (ProgId Word.Application) and the one Word interop enum compiled against.
// A document is plain text with bookmarks: its file holds the text, a bookmark written as [[Name]]text[[/Name]]
// (or [[Name]] where it is empty); table rows are lines, cells are separated by tabs. Open/Add, bookmarks,
// ranges, the selection's typing and table moves edit that text; Save/SaveAs write it; ExportAsFixedFormat and
// PrintOut write a PDF of it (PDFsharp, through the Spooler). A file that is not text (a real .doc/.docx) opens
// empty and is saved with its bytes as they were.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;
using System.Text.RegularExpressions;

namespace Microsoft.Office.Interop.Word
{
    public enum WdInformation
    {
        wdActiveEndAdjustedPageNumber = 1, wdActiveEndSectionNumber = 2, wdActiveEndPageNumber = 3, wdNumberOfPagesInDocument = 4,
        wdFirstCharacterColumnNumber = 9, wdFirstCharacterLineNumber = 10, wdWithInTable = 12, wdStartOfRangeRowNumber = 13,
        wdEndOfRangeRowNumber = 14, wdMaximumNumberOfRows = 15, wdStartOfRangeColumnNumber = 16, wdEndOfRangeColumnNumber = 17, wdMaximumNumberOfColumns = 18
    }
}

namespace OfficeHosts
{
    [ComVisible(true), ProgId("Word.Application")]
    public class WordApplication
    {
        readonly WordDocuments documents;
        string printer;

        public WordApplication()
        {
            documents = new WordDocuments(this);
            RunningObjects.Register("Word.Application", this);
        }

        public string Name => "Microsoft Word";
        /// <summary>
        /// The version is fixed here, while Word reports the version that is installed.
        /// </summary>
        public string Version => "16.0";
        public bool Visible { get; set; }
        public bool ScreenUpdating { get; set; } = true;
        public object DisplayAlerts { get; set; } = -1;
        public string ActivePrinter { get => printer ?? Spooler.DefaultPrinter; set => printer = value; }
        public WordDocuments Documents => documents;
        public WordDocument ActiveDocument => documents.Active ?? throw new COMException("Dieser Befehl ist nicht verfügbar, weil kein Dokument geöffnet ist.");
        public WordSelection Selection => ActiveDocument.selection;
        public object WindowState { get; set; }

        public void PrintOut(object Background = null, object Append = null, object Range = null, object OutputFileName = null, object From = null, object To = null, object Item = null, object Copies = null)
            => ActiveDocument.PrintOut(Background, Append, Range, OutputFileName, From, To, Item, Copies);

        public void Quit(object SaveChanges = null, object OriginalFormat = null, object RouteDocument = null)
        {
            // With SaveChanges omitted, every document closes without saving, while Word asks
            // about unsaved changes.
            foreach (var d in documents.list.ToList()) d.Close(SaveChanges);
            RunningObjects.Revoke("Word.Application", this);
        }
    }

    public class WordDocuments : IEnumerable
    {
        readonly WordApplication app;
        internal readonly List<WordDocument> list = new List<WordDocument>();
        internal WordDocuments(WordApplication app) { this.app = app; }
        internal WordDocument Active => list.LastOrDefault();

        public int Count => list.Count;
        public WordDocument this[object Index] => Index is string s ? list.First(d => string.Equals(d.Name, s, StringComparison.OrdinalIgnoreCase) || string.Equals(d.FullName, s, StringComparison.OrdinalIgnoreCase)) : list[Convert.ToInt32(Index) - 1];

        public WordDocument Open(object FileName, object ConfirmConversions = null, object ReadOnly = null, object AddToRecentFiles = null, object PasswordDocument = null,
            object PasswordTemplate = null, object Revert = null, object WritePasswordDocument = null, object WritePasswordTemplate = null, object Format = null,
            object Encoding = null, object Visible = null, object OpenAndRepair = null, object DocumentDirection = null, object NoEncodingDialog = null, object XMLTransform = null)
        {
            // ReadOnly and the password arguments are ignored, so the document opens writable and
            // Save overwrites the file, unlike Word, which opens it read-only when ReadOnly is
            // true.
            var path = Convert.ToString(FileName);
            if (!File.Exists(path)) throw new COMException("Das Dokument \"" + path + "\" wurde nicht gefunden.");
            byte[] unread;
            var d = new WordDocument(app, Path.GetFullPath(path), WordDocument.ReadFile(path, out unread)) { unread = unread };
            list.Add(d);
            return d;
        }

        public WordDocument Add(object Template = null, object NewTemplate = null, object DocumentType = null, object Visible = null)
        {
            var t = Template as string;
            byte[] unread = null;
            var d = new WordDocument(app, null, string.IsNullOrEmpty(t) ? "" : WordDocument.ReadFile(t, out unread)) { unread = unread };
            d.name = "Dokument" + (list.Count + 1);
            list.Add(d);
            return d;
        }

        internal void Closed(WordDocument d) => list.Remove(d);
        public IEnumerator GetEnumerator() => list.ToList().GetEnumerator();
    }

    /// <summary>A named span of the document text.</summary>
    internal class Mark { public string Name; public int Start, End; }

    public class WordDocument
    {
        readonly WordApplication app;
        internal readonly StringBuilder text = new StringBuilder();
        internal readonly List<Mark> marks = new List<Mark>();
        internal readonly WordSelection selection;
        internal string fullName, name;
        internal byte[] unread;   // the bytes of a file that is not text: Save writes them back
        int protection = -1;

        internal WordDocument(WordApplication app, string fullName, string stored)
        {
            this.app = app;
            this.fullName = fullName;
            name = fullName == null ? null : Path.GetFileName(fullName);
            Parse(stored);
            selection = new WordSelection(this);
        }

        public WordApplication Application => app;
        public string FullName => fullName ?? name;
        public string Name => name;
        public bool Saved { get; set; } = true;
        public WordBookmarks Bookmarks => new WordBookmarks(this, 0, int.MaxValue);
        public WordFields Fields => new WordFields(this);
        public WordWindow ActiveWindow { get; } = new WordWindow();
        public WordRange Content => new WordRange(this, 0, text.Length);
        public string Text => text.ToString();

        public WordRange Range(object Start = null, object End = null)
        {
            int s = IsGiven(Start) ? Convert.ToInt32(Start) : 0, e = IsGiven(End) ? Convert.ToInt32(End) : text.Length;
            return new WordRange(this, Clamp(s), Clamp(e));
        }

        internal static bool IsGiven(object o) => o != null && !(o is System.Reflection.Missing);
        internal int Clamp(int p) => Math.Max(0, Math.Min(text.Length, p));

        public int ProtectionType { get => protection; set => protection = value; }
        /// <summary>
        /// Only the type is kept and the password is ignored, so Unprotect clears protection
        /// whatever password it gets, while Word refuses a wrong password.
        /// </summary>
        public void Protect(object Type, object NoReset = null, object Password = null, object UseIRM = null, object EnforceStyleLock = null) => protection = Convert.ToInt32(Type);
        public void Unprotect(object Password = null) => protection = -1;
        public void Activate() { app.Documents.list.Remove(this); app.Documents.list.Add(this); }

        public void Save()
        {
            // Word shows a Save As dialog for a document that was never saved; this stub throws
            // instead.
            if (fullName == null) throw new COMException("Das Dokument hat noch keinen Namen; SaveAs verwenden.");
            if (unread != null) File.WriteAllBytes(fullName, unread);
            else File.WriteAllText(fullName, Stored(), new UTF8Encoding(false));
            Saved = true;
        }

        public void SaveAs(object FileName = null, object FileFormat = null, object LockComments = null, object Password = null, object AddToRecentFiles = null,
            object WritePassword = null, object ReadOnlyRecommended = null, object EmbedTrueTypeFonts = null, object SaveNativePictureFormat = null,
            object SaveFormsData = null, object SaveAsAOCELetter = null, object Encoding = null, object InsertLineBreaks = null, object AllowSubstitutions = null,
            object LineEnding = null, object AddBiDiMarks = null)
        {
            // Only format 17 (wdFormatPDF) is honoured; every other format, a .docx format among
            // them, writes the bracketed text form or the unread bytes whatever the extension,
            // while Word writes the requested format.
            var fmt = IsGiven(FileFormat) ? Convert.ToInt32(FileFormat) : 0;
            var path = Path.GetFullPath(Convert.ToString(FileName));
            if (fmt == 17) { ExportAsFixedFormat(path, 17); return; }
            fullName = path;
            name = Path.GetFileName(path);
            Save();
        }

        public void SaveAs2(object FileName = null, object FileFormat = null) => SaveAs(FileName, FileFormat);

        public void Close(object SaveChanges = null, object OriginalFormat = null, object RouteDocument = null)
        {
            // Only -1 (wdSaveChanges) saves, and only a named document; omitted or -2
            // (wdPromptToSaveChanges) drops changes silently where Word would ask.
            if (IsGiven(SaveChanges) && Convert.ToInt32(SaveChanges) == -1 && fullName != null) Save();
            app.Documents.Closed(this);
        }

        /// <summary>
        /// ExportFormat is ignored, so an XPS request (18) also gets a PDF; Range, From, To and
        /// Item are ignored too, so the whole text is written.
        /// </summary>
        public void ExportAsFixedFormat(object OutputFileName, object ExportFormat, object OpenAfterExport = null, object OptimizeFor = null, object Range = null,
            object From = null, object To = null, object Item = null, object IncludeDocProps = null, object KeepIRM = null, object CreateBookmarks = null,
            object DocStructureTags = null, object BitmapMissingFonts = null, object UseISO19005_1 = null, object FixedFormatExtClassPtr = null)
            => TextPdf.Write(Convert.ToString(OutputFileName), new[] { text.ToString() });

        public void PrintOut(object Background = null, object Append = null, object Range = null, object OutputFileName = null, object From = null, object To = null,
            object Item = null, object Copies = null, object Pages = null, object PageType = null, object PrintToFile = null, object Collate = null)
        {
            // Range, From, To, Pages, PrintToFile and Background are ignored: each copy is the
            // whole text.
            var copies = IsGiven(Copies) ? Convert.ToInt32(Copies) : 1;
            if (IsGiven(OutputFileName) && Convert.ToString(OutputFileName) != "") TextPdf.Write(Convert.ToString(OutputFileName), Enumerable.Repeat(text.ToString(), copies));
            else Spooler.Print(app.ActivePrinter, name, new[] { text.ToString() }, copies);
        }

        /// <summary>Replaces [start,end) by s; bookmarks after it move, one holding it grows, one that was the replaced span is gone (as in Word).</summary>
        internal void Replace(int start, int end, string s)
        {
            start = Clamp(start); end = Clamp(Math.Max(start, end)); s = s ?? "";
            text.Remove(start, end - start).Insert(start, s);
            int delta = s.Length - (end - start);
            marks.RemoveAll(m => m.Start == start && m.End == end);
            foreach (var m in marks)
            {
                m.Start = m.Start < start ? m.Start : m.Start >= end ? m.Start + delta : start + s.Length;
                m.End = m.End <= start ? m.End : m.End >= end ? m.End + delta : start + s.Length;
            }
            Saved = false;
        }

        internal void AddMark(string name, int start, int end)
        {
            marks.RemoveAll(m => string.Equals(m.Name, name, StringComparison.OrdinalIgnoreCase));
            marks.Add(new Mark { Name = name, Start = Clamp(start), End = Clamp(Math.Max(start, end)) });
        }

        static readonly Regex MarkRx = new Regex(@"\[\[(/?)([^\[\]/]+)\]\]");

        void Parse(string stored)
        {
            var open = new Dictionary<string, int>(StringComparer.OrdinalIgnoreCase);
            int last = 0;
            foreach (Match m in MarkRx.Matches(stored ?? ""))
            {
                text.Append(stored, last, m.Index - last);
                last = m.Index + m.Length;
                var n = m.Groups[2].Value;
                if (m.Groups[1].Value == "/") { int s; if (open.TryGetValue(n, out s)) { open.Remove(n); AddMark(n, s, text.Length); } }
                else open[n] = text.Length;
            }
            text.Append(stored ?? "", last, (stored ?? "").Length - last);
            foreach (var o in open) if (!marks.Any(x => string.Equals(x.Name, o.Key, StringComparison.OrdinalIgnoreCase))) AddMark(o.Key, o.Value, o.Value);
        }

        /// <summary>The text with its bookmarks written in.</summary>
        internal string Stored()
        {
            var inserts = new List<Tuple<int, int, string>>();
            foreach (var m in marks)
            {
                if (m.Start == m.End) inserts.Add(Tuple.Create(m.Start, 1, "[[" + m.Name + "]]"));
                else { inserts.Add(Tuple.Create(m.Start, 2, "[[" + m.Name + "]]")); inserts.Add(Tuple.Create(m.End, 0, "[[/" + m.Name + "]]")); }
            }
            var sb = new StringBuilder(text.ToString());
            foreach (var i in inserts.OrderByDescending(x => x.Item1).ThenBy(x => x.Item2)) sb.Insert(i.Item1, i.Item3);
            return sb.ToString();
        }

        /// <summary>The stored text of a document file; a file that is not text (a real .doc/.docx) opens empty, its bytes in unread.</summary>
        internal static string ReadFile(string path, out byte[] unread)
        {
            var bytes = File.ReadAllBytes(path);
            unread = bytes.Take(4096).Contains((byte)0) ? bytes : null;
            if (unread != null) return "";
            return new UTF8Encoding(false).GetString(bytes).TrimStart('\uFEFF');
        }

        internal string PlainTextOf(string path)
        {
            var d = new WordDocument(app, null, ReadFile(path, out _));
            return d.text.ToString();
        }

        // Lines and cells of the text, for the table moves.
        internal int LineStart(int p) { p = Clamp(p); while (p > 0 && text[p - 1] != '\n') p--; return p; }
        internal int LineEnd(int p) { p = Clamp(p); while (p < text.Length && text[p] != '\n') p++; return p; }
        internal bool IsRow(int lineStart) { var e = LineEnd(lineStart); for (int i = lineStart; i < e; i++) if (text[i] == '\t') return true; return false; }
    }

    public class WordWindow
    {
        public WordView View { get; } = new WordView();
        public int WindowState { get; set; }
        public bool Visible { get; set; } = true;
        public void Activate() { }
    }

    /// <summary>
    /// SeekView is only stored: setting it to a header or footer does not send typing there as Word
    /// does.
    /// </summary>
    public class WordView { public int Type { get; set; } = 3; public int SeekView { get; set; } }

    public class WordRange
    {
        internal readonly WordDocument doc;
        internal WordRange(WordDocument doc, int start, int end) { this.doc = doc; Start = start; End = end; }
        public int Start { get; set; }
        public int End { get; set; }

        public string Text
        {
            get => doc.text.ToString(doc.Clamp(Start), doc.Clamp(End) - doc.Clamp(Start));
            set { doc.Replace(Start, End, value); End = Start + (value ?? "").Length; }
        }

        public WordBookmarks Bookmarks => new WordBookmarks(doc, Start, End);
        public WordFont Font { get; } = new WordFont();
        public void Select() { doc.selection.Start = doc.Clamp(Start); doc.selection.End = doc.Clamp(End); }
        public void InsertAfter(string Text) { doc.Replace(End, End, Text); End += (Text ?? "").Length; }
        public void InsertBefore(string Text) { doc.Replace(Start, Start, Text); End += (Text ?? "").Length; }
        public object Information(object Type) => WordSelection.InformationAt(doc, Start, Convert.ToInt32(Type));

        public void InsertFile(object FileName, object Range = null, object ConfirmConversions = null, object Link = null, object Attachment = null)
        {
            var t = doc.PlainTextOf(Convert.ToString(FileName));
            doc.Replace(Start, End, t);
            End = Start + t.Length;
        }
    }

    public class WordBookmark
    {
        readonly WordDocument doc; readonly Mark mark;
        internal WordBookmark(WordDocument doc, Mark mark) { this.doc = doc; this.mark = mark; }
        public string Name => mark.Name;
        public WordRange Range => new WordRange(doc, mark.Start, mark.End);
        public int Start => mark.Start;
        public int End => mark.End;
        public void Select() => Range.Select();
        public void Delete() => doc.marks.Remove(mark);
    }

    public class WordBookmarks : IEnumerable
    {
        readonly WordDocument doc; readonly int from, to;
        internal WordBookmarks(WordDocument doc, int from, int to) { this.doc = doc; this.from = from; this.to = to; }
        List<Mark> Inside() => doc.marks.Where(m => m.Start >= from && m.End <= to).OrderBy(m => m.Start).ToList();

        public int Count => Inside().Count;
        public bool Exists(string Name) => Inside().Any(m => string.Equals(m.Name, Name, StringComparison.OrdinalIgnoreCase));

        public WordBookmark this[object Index]
        {
            get
            {
                var l = Inside();
                var m = Index is string s ? l.FirstOrDefault(x => string.Equals(x.Name, s, StringComparison.OrdinalIgnoreCase)) : l.ElementAtOrDefault(Convert.ToInt32(Index) - 1);
                if (m == null) throw new COMException("Das angeforderte Element ist nicht in der Sammlung vorhanden.");
                return new WordBookmark(doc, m);
            }
        }

        public WordBookmark Add(string Name, object Range = null)
        {
            // Any name is accepted, while Word rejects bookmark names that do not start with a
            // letter or that hold characters other than letters, digits and underscores.
            var r = Range as WordRange ?? new WordRange(doc, doc.selection.Start, doc.selection.End);
            doc.AddMark(Name, r.Start, r.End);
            return this[Name];
        }

        public IEnumerator GetEnumerator() => Inside().Select(m => new WordBookmark(doc, m)).ToList().GetEnumerator();
    }

    public class WordFields
    {
        readonly WordDocument doc;
        internal WordFields(WordDocument doc) { this.doc = doc; }
        /// <summary>
        /// Every brace pair in the text counts, braces typed as plain text included, while Word
        /// counts only real fields.
        /// </summary>
        public int Count => Regex.Matches(doc.text.ToString(), @"\{[^{}]*\}").Count;
        /// <summary>
        /// Nothing is recomputed; Word also returns 0 when all fields update without error, but it
        /// does recompute their results.
        /// </summary>
        public int Update() => 0;

        /// <summary>A field is kept as its code in braces where the range was.</summary>
        public WordRange Add(object Range, object Type = null, object Text = null, object PreserveFormatting = null)
        {
            var r = Range as WordRange ?? new WordRange(doc, doc.selection.Start, doc.selection.End);
            // Type is ignored and the field is never evaluated, so the code stays visible, where
            // Word shows the field's result.
            var code = "{" + Convert.ToString(Text) + "}";
            doc.Replace(r.Start, r.End, code);
            return new WordRange(doc, r.Start, r.Start + code.Length);
        }
    }

    /// <summary>Character formatting; the plain text keeps none of it.</summary>
    public class WordFont
    {
        public object Bold { get; set; } = 0;
        public object Italic { get; set; } = 0;
        public object Underline { get; set; } = 0;
        public object Color { get; set; } = 0;
        public object Size { get; set; } = 11;
        public object Name { get; set; } = "Calibri";
    }

    public class WordBorder { public object LineStyle { get; set; } = 0; public object LineWidth { get; set; } = 0; public object Color { get; set; } = 0; }

    public class WordBorders
    {
        readonly Dictionary<int, WordBorder> list = new Dictionary<int, WordBorder>();
        public WordBorder this[object Index] { get { var i = Convert.ToInt32(Index); if (!list.ContainsKey(i)) list[i] = new WordBorder(); return list[i]; } }
        public object Enable { get; set; } = 0;
    }

    public class WordShading { public object BackgroundPatternColor { get; set; } = 0; public object Texture { get; set; } = 0; }

    /// <summary>Pictures stay as a line [Bild: file] in the text.</summary>
    public class WordInlineShapes
    {
        readonly WordSelection sel;
        internal WordInlineShapes(WordSelection sel) { this.sel = sel; }
        public object AddPicture(object FileName, object LinkToFile = null, object SaveWithDocument = null, object Range = null)
        {
            var r = Range as WordRange;
            if (r != null) r.Select();
            sel.TypeText("[Bild: " + Path.GetFileName(Convert.ToString(FileName)) + "]");
            // No image is read and null comes back, where Word returns the new InlineShape.
            return null;
        }
    }

    public class WordCell
    {
        readonly WordDocument doc; readonly int start, end;
        internal WordCell(WordDocument doc, int start, int end) { this.doc = doc; this.start = start; this.end = end; }
        public WordRange Range => new WordRange(doc, start, end);
        public void Select() => Range.Select();
    }

    /// <summary>A table row: one line of the text, its cells separated by tabs.</summary>
    public class WordRow
    {
        readonly WordDocument doc; readonly int lineStart;
        internal WordRow(WordDocument doc, int lineStart) { this.doc = doc; this.lineStart = lineStart; }

        public IEnumerable Cells
        {
            get
            {
                var cells = new List<WordCell>();
                int e = doc.LineEnd(lineStart), s = lineStart;
                for (int i = lineStart; i <= e; i++)
                    if (i == e || doc.text[i] == '\t') { cells.Add(new WordCell(doc, s, i)); s = i + 1; }
                // Cells are handed out last first, so that emptying one keeps the places of those before it.
                cells.Reverse();
                // Word enumerates cells first to last, so code that counts its way through them
                // sees them in the opposite order here.
                return cells;
            }
        }

        public WordRange Range => new WordRange(doc, lineStart, doc.LineEnd(lineStart));
        public void Select() => Range.Select();

        public void Delete()
        {
            int e = doc.LineEnd(lineStart);
            if (e < doc.text.Length) doc.Replace(lineStart, e + 1, "");
            else doc.Replace(lineStart > 0 ? lineStart - 1 : lineStart, e, "");
        }
    }

    public class WordRows : IEnumerable
    {
        readonly WordTable table;
        internal WordRows(WordTable table) { this.table = table; }
        public int Count => table.Lines().Count;
        public WordRow this[object Index] => new WordRow(table.doc, table.Lines()[Convert.ToInt32(Index) - 1]);
        public IEnumerator GetEnumerator() => table.Lines().Select(l => new WordRow(table.doc, l)).ToList().GetEnumerator();
    }

    /// <summary>A table: the run of consecutive lines holding tabs around a position.</summary>
    public class WordTable
    {
        internal readonly WordDocument doc; readonly int at;
        internal WordTable(WordDocument doc, int at) { this.doc = doc; this.at = at; }
        public WordRows Rows => new WordRows(this);

        internal List<int> Lines()
        {
            var l = new List<int>();
            int s = doc.LineStart(at);
            if (!doc.IsRow(s)) { l.Add(s); return l; }
            while (s > 0 && doc.IsRow(doc.LineStart(s - 1))) s = doc.LineStart(s - 1);
            while (true)
            {
                l.Add(s);
                int e = doc.LineEnd(s);
                if (e >= doc.text.Length || !doc.IsRow(e + 1)) break;
                s = e + 1;
            }
            return l;
        }
    }

    public class WordSelection
    {
        readonly WordDocument doc;
        internal WordSelection(WordDocument doc) { this.doc = doc; }
        public int Start { get; set; }
        public int End { get; set; }
        public WordFont Font { get; } = new WordFont();
        public WordBorders Borders { get; } = new WordBorders();
        public WordShading Shading { get; } = new WordShading();
        public WordInlineShapes InlineShapes => new WordInlineShapes(this);
        public WordFields Fields => new WordFields(doc);
        public WordRange Range => new WordRange(doc, Start, End);
        public WordBookmarks Bookmarks => new WordBookmarks(doc, Start, End);
        public string Text { get => Range.Text; set { doc.Replace(Start, End, value); End = Start + (value ?? "").Length; } }
        /// <summary>
        /// Index is ignored: the table is always the tabbed lines around the selection start, or
        /// that single line outside a table, where Word throws.
        /// </summary>
        public WordTable Tables(object Index) => new WordTable(doc, Start);

        public void TypeText(string Text)
        {
            Text = Text ?? "";
            doc.Replace(Start, End, Text);
            Start = End = Start + Text.Length;
        }

        public void TypeParagraph() => TypeText("\n");
        public void Collapse(object Direction = null) { if (WordDocument.IsGiven(Direction) && Convert.ToInt32(Direction) == 0) Start = End; else End = Start; }

        void Move(int p, object Extend) { p = doc.Clamp(p); if (WordDocument.IsGiven(Extend) && Convert.ToInt32(Extend) == 1) End = p; else Start = End = p; }
        static int Counted(object c) => WordDocument.IsGiven(c) ? Convert.ToInt32(c) : 1;

        /// <summary>Right by characters, or by cells (12): to the next tab of the row, or a new cell at its end.</summary>
        public int MoveRight(object Unit = null, object Count = null, object Extend = null)
        {
            // Units other than 12 move by characters, so a word unit (2) moves one character;
            // Count comes back even when the move stopped at the text end, while Word returns the
            // units actually moved.
            int unit = WordDocument.IsGiven(Unit) ? Convert.ToInt32(Unit) : 1, n = Counted(Count);
            int p = End;
            for (int i = 0; i < n; i++)
            {
                if (unit == 12)
                {
                    int e = doc.LineEnd(p), t = p;
                    while (t < e && doc.text[t] != '\t') t++;
                    if (t == e) { doc.Replace(e, e, "\t"); }
                    p = t + 1;
                    int ce = p; while (ce < doc.LineEnd(p) && doc.text[ce] != '\t') ce++;
                    Start = p; End = ce;
                    continue;
                }
                p++;
            }
            if (unit != 12) Move(p, Extend);
            return n;
        }

        public int MoveLeft(object Unit = null, object Count = null, object Extend = null)
        {
            int unit = WordDocument.IsGiven(Unit) ? Convert.ToInt32(Unit) : 1, n = Counted(Count);
            int p = Start;
            for (int i = 0; i < n; i++)
            {
                if (unit == 12)
                {
                    int s = doc.LineStart(p), t = p - 1;
                    while (t > s && doc.text[t - 1] != '\t') t--;
                    if (t <= s) { p = s; break; }
                    int b = t - 1; while (b > s && doc.text[b - 1] != '\t') b--;
                    // The cell move ends collapsed at the previous cell's start, while Word
                    // selects the cell's contents as MoveRight does here.
                    p = b;
                    continue;
                }
                p--;
            }
            Move(p, Extend);
            return n;
        }

        public int MoveDown(object Unit = null, object Count = null, object Extend = null)
        {
            // Unit is ignored in both vertical moves: they go by newline-separated lines to the
            // line start, not by displayed lines keeping the column as in Word.
            int p = End, n = Counted(Count);
            for (int i = 0; i < n; i++) { int e = doc.LineEnd(p); if (e >= doc.text.Length) { p = e; break; } p = e + 1; }
            Move(p, Extend);
            return n;
        }

        public int MoveUp(object Unit = null, object Count = null, object Extend = null)
        {
            int p = Start, n = Counted(Count);
            for (int i = 0; i < n; i++) { int s = doc.LineStart(p); if (s == 0) { p = 0; break; } p = doc.LineStart(s - 1); }
            Move(p, Extend);
            return n;
        }

        /// <summary>Moves the start to the start of the row (10) or line, or of the story (6), and collapses there.</summary>
        public int MoveStart(object Unit = null, object Count = null)
        {
            int unit = WordDocument.IsGiven(Unit) ? Convert.ToInt32(Unit) : 1;
            // Word's MoveStart moves only the start by Count units and keeps the end; here both
            // ends land there, every unit but 1 and 6 means the line start, and 1 is returned.
            int p = unit == 6 ? 0 : unit == 1 ? Start + Counted(Count) : doc.LineStart(Start);
            Start = End = doc.Clamp(p);
            return 1;
        }

        public int EndKey(object Unit = null, object Extend = null)
        {
            int unit = WordDocument.IsGiven(Unit) ? Convert.ToInt32(Unit) : 5;
            // Both keys return 1, where Word returns the number of characters moved.
            Move(unit == 6 ? doc.text.Length : doc.LineEnd(End), Extend);
            return 1;
        }

        public int HomeKey(object Unit = null, object Extend = null)
        {
            int unit = WordDocument.IsGiven(Unit) ? Convert.ToInt32(Unit) : 5;
            Move(unit == 6 ? 0 : doc.LineStart(Start), Extend);
            return 1;
        }

        /// <summary>A new row below the current one, with as many cells; the cursor goes to its first cell.</summary>
        public void InsertRowsBelow(object NumRows = null)
        {
            int n = Counted(NumRows);
            int s = doc.LineStart(Start), e = doc.LineEnd(Start);
            int tabs = 0; for (int i = s; i < e; i++) if (doc.text[i] == '\t') tabs++;
            var row = "\n" + new string('\t', tabs);
            doc.Replace(e, e, string.Concat(Enumerable.Repeat(row, n)));
            Start = End = e + 1;
        }

        /// <summary>A page break (7) is a form feed; other breaks a new line.</summary>
        public void InsertBreak(object Type = null) => TypeText(WordDocument.IsGiven(Type) && Convert.ToInt32(Type) == 7 ? "\f" : "\n");

        public void InsertFile(object FileName, object Range = null, object ConfirmConversions = null, object Link = null, object Attachment = null)
            => TypeText(doc.PlainTextOf(Convert.ToString(FileName)));

        public void Paste()
        {
            // Only plain text is pasted, so formatting and pictures from the clipboard are lost.
            string t = "";
            try { t = System.Windows.Forms.Clipboard.GetText(); } catch (Exception) { }
            TypeText(t);
        }

        public object Information(object Type) => InformationAt(doc, Start, Convert.ToInt32(Type));

        internal static object InformationAt(WordDocument doc, int p, int type)
        {
            // Page numbers (1, 3, 4) count form feeds, not laid-out pages; line numbers count
            // newlines from the text start, not lines on the page; end row and end column (14, 17)
            // are taken at the start; section number (2) and column count (18) give 0, unlike
            // Word.
            int lineNo = doc.text.ToString(0, doc.Clamp(p)).Count(c => c == '\n') + 1;
            var table = new WordTable(doc, p).Lines();
            int row = table.IndexOf(doc.LineStart(p)) + 1;
            int s = doc.LineStart(p), col = 1; for (int i = s; i < doc.Clamp(p); i++) if (doc.text[i] == '\t') col++;
            switch (type)
            {
                case 12: return doc.IsRow(doc.LineStart(p));
                case 13: case 14: return doc.IsRow(doc.LineStart(p)) ? row : -1;
                case 15: return doc.IsRow(doc.LineStart(p)) ? table.Count : -1;
                case 16: case 17: return doc.IsRow(doc.LineStart(p)) ? col : -1;
                case 10: return lineNo;
                case 9: return p - s + 1;
                case 1: case 3: return doc.text.ToString(0, doc.Clamp(p)).Count(c => c == '\f') + 1;
                case 4: return doc.text.ToString().Count(c => c == '\f') + 1;
                default: return 0;
            }
        }
    }
}
