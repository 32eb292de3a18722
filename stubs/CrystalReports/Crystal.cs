// Stands in for Crystal Reports (a renderer): a report document loads its file, takes data and parameters, and
// exports (PDF through PDFsharp, RTF, text, Excel through ClosedXML) or prints (Spooler) them plainly: the report's
// name, its parameters, then each table of its data as tab-separated rows. A binary .rpt holds one table named like
// the file; a text .rpt may name them: lines "Table: NAME" and "Subreport: NAME Table: NAME[,NAME] Formula: TEXT".
// The viewer is a DataGridView showing the report's first table.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using CrystalDecisions.Shared;
using OfficeHosts;

namespace CrystalDecisions.Shared
{
    public enum ExportFormatType { NoFormat = 0, CrystalReport = 1, RichText = 2, WordForWindows = 3, Excel = 4, PortableDocFormat = 5, HTML32 = 6, HTML40 = 7, ExcelRecord = 8, EditableRTF = 9, Text = 10, CharacterSeparatedValues = 11, TabSeperatedText = 12, ExcelWorkbook = 13 }

    public abstract class ParameterValue { }

    public class ParameterDiscreteValue : ParameterValue
    {
        public object Value { get; set; }
    }

    public class ParameterValues : List<ParameterValue>
    {
        public void AddValue(object value) => Add(new ParameterDiscreteValue { Value = value });
    }

    public class ParameterField
    {
        public string Name { get; set; }
        public string ParameterFieldName { get => Name; set => Name = value; }
        public ParameterValues CurrentValues { get; } = new ParameterValues();
    }

    /// <summary>The parameters of a report; one that is named for the first time is added.</summary>
    public class ParameterFields : IEnumerable<ParameterField>
    {
        readonly List<ParameterField> list = new List<ParameterField>();
        public int Count => list.Count;
        public ParameterField this[object index]
        {
            get
            {
                if (!(index is string name)) return list[Convert.ToInt32(index)];
                var f = list.FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase));
                if (f == null) list.Add(f = new ParameterField { Name = name });
                return f;
            }
        }
        public IEnumerator<ParameterField> GetEnumerator() => list.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => list.GetEnumerator();
    }
}

namespace CrystalDecisions.CrystalReports.Engine
{
    public class Table
    {
        internal Table(string name) { Name = name; Location = name; }
        public string Name { get; }
        public string Location { get; set; }
        internal DataTable Data;
        public void SetDataSource(object val) => Data = ReportDocument.AsTable(val, Name);
    }

    public class Tables : IEnumerable<Table>
    {
        internal readonly List<Table> list = new List<Table>();
        public int Count => list.Count;
        public Table this[object index] => index is string s ? list.First(t => string.Equals(t.Name, s, StringComparison.OrdinalIgnoreCase)) : list[Convert.ToInt32(index)];
        public IEnumerator<Table> GetEnumerator() => list.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => list.GetEnumerator();
    }

    public class Database
    {
        public Tables Tables { get; } = new Tables();
    }

    public class PrintOptions
    {
        public string PrinterName { get; set; } = "";
    }

    public class Subreports : IEnumerable<ReportDocument>
    {
        internal readonly List<ReportDocument> list = new List<ReportDocument>();
        public int Count => list.Count;
        public ReportDocument this[object index] => index is string s ? list.First(r => string.Equals(r.Name, s, StringComparison.OrdinalIgnoreCase)) : list[Convert.ToInt32(index)];
        public IEnumerator<ReportDocument> GetEnumerator() => list.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => list.GetEnumerator();
    }

    public class ReportDocument : IDisposable
    {
        public string FileName { get; private set; } = "";
        public string Name { get; private set; } = "";
        public bool IsLoaded { get; private set; }
        public string RecordSelectionFormula { get; set; } = "";
        public Database Database { get; } = new Database();
        public Subreports Subreports { get; } = new Subreports();
        public ParameterFields ParameterFields { get; } = new ParameterFields();
        public PrintOptions PrintOptions { get; } = new PrintOptions();

        /// <summary>Loads the report file (its tables and subreports, see the head of this file).</summary>
        public void Load(string filename, object openMethod = null)
        {
            if (!File.Exists(filename)) throw new IOException("Die Berichtsdatei \"" + filename + "\" wurde nicht gefunden.");
            FileName = filename;
            Name = Path.GetFileNameWithoutExtension(filename);
            Database.Tables.list.Clear();
            Subreports.list.Clear();
            var bytes = File.ReadAllBytes(filename);
            var text = bytes.Take(4096).Contains((byte)0) ? "" : Encoding.UTF8.GetString(bytes);
            foreach (var line in text.Split('\n').Select(l => l.Trim()))
            {
                var sub = Regex.Match(line, @"^Subreport:\s*(\S+)\s+Table:\s*([^\s]+)(?:\s+Formula:\s*(.*))?$", RegexOptions.IgnoreCase);
                var tab = Regex.Match(line, @"^Table:\s*(\S+)$", RegexOptions.IgnoreCase);
                if (sub.Success)
                {
                    var r = new ReportDocument { Name = sub.Groups[1].Value, RecordSelectionFormula = sub.Groups[3].Value, IsLoaded = true };
                    foreach (var t in sub.Groups[2].Value.Split(',')) r.Database.Tables.list.Add(new Table(t.Trim()));
                    Subreports.list.Add(r);
                }
                else if (tab.Success) Database.Tables.list.Add(new Table(tab.Groups[1].Value));
            }
            if (Database.Tables.Count == 0) Database.Tables.list.Add(new Table(Name));
            IsLoaded = true;
        }

        public void SetDataSource(object dataSet)
        {
            if (dataSet is DataSet ds)
            {
                foreach (var t in Database.Tables) if (ds.Tables.Contains(t.Location)) t.Data = ds.Tables[t.Location];
                if (Database.Tables.Count > 0 && Database.Tables[0].Data == null && ds.Tables.Count > 0) Database.Tables[0].Data = ds.Tables[0];
            }
            else if (Database.Tables.Count > 0) Database.Tables[0].SetDataSource(dataSet);
        }

        public void SetParameterValue(string name, object val)
        {
            var f = ParameterFields[name];
            f.CurrentValues.Clear();
            f.CurrentValues.Add(new ParameterDiscreteValue { Value = val });
        }

        internal static DataTable AsTable(object val, string name)
        {
            if (val is DataTable t) return t;
            if (val is DataSet ds) return ds.Tables.Count > 0 ? ds.Tables[0] : null;
            if (val is DataView v) return v.ToTable();
            if (val is IEnumerable e)
            {
                var dt = new DataTable(name);
                foreach (var o in e)
                {
                    var props = o.GetType().GetProperties().Where(p => p.GetIndexParameters().Length == 0).ToList();
                    if (dt.Columns.Count == 0) foreach (var p in props) dt.Columns.Add(p.Name);
                    dt.Rows.Add(props.Select(p => p.GetValue(o, null)).ToArray());
                }
                return dt;
            }
            return null;
        }

        internal DataTable FirstData => Database.Tables.Select(t => t.Data).FirstOrDefault(d => d != null);

        /// <summary>The report as text lines: name, parameters, then every table of this report and its subreports.</summary>
        internal List<string> Lines()
        {
            var l = new List<string> { Name, "" };
            foreach (var p in ParameterFields.Where(p => p.CurrentValues.Count > 0))
                l.Add(p.Name + ": " + string.Join(", ", p.CurrentValues.OfType<ParameterDiscreteValue>().Select(v => Convert.ToString(v.Value))));
            foreach (var r in new[] { this }.Concat(Subreports))
                foreach (var t in r.Database.Tables.Where(t => t.Data != null))
                {
                    l.Add("");
                    l.Add(string.Join("\t", t.Data.Columns.Cast<DataColumn>().Select(c => c.ColumnName)));
                    foreach (DataRow row in t.Data.Rows) l.Add(string.Join("\t", row.ItemArray.Select(Convert.ToString)));
                }
            return l;
        }

        public void ExportToDisk(ExportFormatType formatType, string fileName)
        {
            using (var s = ExportToStream(formatType)) using (var f = File.Create(fileName)) s.CopyTo(f);
        }

        public Stream ExportToStream(ExportFormatType formatType)
        {
            var ms = new MemoryStream();
            switch (formatType)
            {
                case ExportFormatType.PortableDocFormat:
                    var tmp = Path.GetTempFileName();
                    TextPdf.Write(tmp, Lines());
                    var b = File.ReadAllBytes(tmp);
                    File.Delete(tmp);
                    ms.Write(b, 0, b.Length);
                    break;
                case ExportFormatType.Excel:
                case ExportFormatType.ExcelRecord:
                case ExportFormatType.ExcelWorkbook:
                    using (var wb = new ClosedXML.Excel.XLWorkbook())
                    {
                        foreach (var t in new[] { this }.Concat(Subreports).SelectMany(r => r.Database.Tables).Where(t => t.Data != null))
                            wb.AddWorksheet(t.Data, t.Name.Length > 31 ? t.Name.Substring(0, 31) : t.Name);
                        if (wb.Worksheets.Count == 0) wb.AddWorksheet(Name.Length > 31 ? Name.Substring(0, 31) : Name);
                        wb.SaveAs(ms);
                    }
                    break;
                case ExportFormatType.RichText:
                case ExportFormatType.EditableRTF:
                case ExportFormatType.WordForWindows:
                    var rtf = new StringBuilder(@"{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\f0\fs20 ");
                    foreach (var line in Lines())
                    {
                        foreach (var c in line) rtf.Append(c == '\\' || c == '{' || c == '}' ? "\\" + c : c == '\t' ? @"\tab " : c > 127 ? @"\u" + (int)c + "?" : c.ToString());
                        rtf.Append(@"\par ");
                    }
                    var bytes = Encoding.ASCII.GetBytes(rtf.Append("}").ToString());
                    ms.Write(bytes, 0, bytes.Length);
                    break;
                // Text, separated-values, HTML and Crystal Report exports all land here as the
                // UTF-8 lines joined by CR LF, whereas Crystal Reports writes each of these
                // formats in its own form, such as an HTML page or a real .rpt file.
                default:
                    var txt = Encoding.UTF8.GetBytes(string.Join("\r\n", Lines()));
                    ms.Write(txt, 0, txt.Length);
                    break;
            }
            ms.Position = 0;
            return ms;
        }

        /// <summary>
        /// The collation flag and page range are ignored here and every copy holds the whole text,
        /// whereas Crystal Reports collates copies as asked and prints only pages startPageN to
        /// endPageN (0 and 0 for all pages).
        /// </summary>
        public void PrintToPrinter(int nCopies, bool collated, int startPageN, int endPageN)
            => Spooler.Print(PrintOptions.PrinterName, Name, Lines(), nCopies);

        public void Close() { IsLoaded = false; }
        public void Dispose() => Close();
    }
}

namespace CrystalDecisions.Windows.Forms
{
    using System.Windows.Forms;

    public enum ToolPanelViewType { None = 0, GroupTree = 1, ParameterPanel = 2 }

    /// <summary>Shows the first table of the report that it is given.</summary>
    public class CrystalReportViewer : UserControl
    {
        readonly DataGridView grid = new DataGridView { Dock = DockStyle.Fill, ReadOnly = true, AllowUserToAddRows = false };
        object source;

        public CrystalReportViewer() { Controls.Add(grid); }

        public object ReportSource
        {
            get => source;
            set
            {
                source = value;
                grid.DataSource = (value as CrystalDecisions.CrystalReports.Engine.ReportDocument)?.FirstData;
            }
        }

        /// <summary>
        /// These viewer settings are only stored and change nothing in the grid, whereas the
        /// Crystal viewer uses them to show or hide its toolbar buttons, group tree, tool panel and
        /// logo.
        /// </summary>
        public int ActiveViewIndex { get; set; }
        public bool DisplayBackgroundEdge { get; set; }
        public bool EnableDrillDown { get; set; }
        public bool ShowCloseButton { get; set; }
        public bool ShowGroupTreeButton { get; set; }
        public bool ShowLogo { get; set; }
        public bool ShowRefreshButton { get; set; }
        public ToolPanelViewType ToolPanelView { get; set; }
        /// <summary>
        /// This only rebinds the grid to the report's current first table, whereas the Crystal
        /// viewer's refresh reloads the report data from its source.
        /// </summary>
        public void RefreshReport() => ReportSource = source;
    }
}
