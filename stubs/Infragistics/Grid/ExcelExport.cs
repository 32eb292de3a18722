// Stand-in for the Infragistics grid's Excel exporter: writes the grid's visible columns and its rows not filtered out (with captions and summaries) into a workbook saved as .xlsx, raising the export events on the way.
using System;
using System.ComponentModel;
using System.Linq;
using Infragistics.Documents.Excel;

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
    public class ExcelExportEventArgs : EventArgs
    {
        internal ExcelExportEventArgs(Workbook workbook, Worksheet sheet, int row, int column) { Workbook = workbook; CurrentWorksheet = sheet; CurrentRowIndex = row; CurrentColumnIndex = column; }
        public Workbook Workbook { get; }
        public Worksheet CurrentWorksheet { get; }
        public int CurrentRowIndex { get; }
        public int CurrentColumnIndex { get; }
        /// <summary>
        /// Always 0 in this stub, which writes only the root rows of the first band. The
        /// Infragistics exporter also writes child bands and reports their nesting depth here.
        /// </summary>
        public int CurrentOutlineLevel => 0;
    }

    public class ExportStartedEventArgs : ExcelExportEventArgs
    {
        internal ExportStartedEventArgs(Workbook wb, Worksheet ws, UltraGridLayout layout, RowsCollection rows) : base(wb, ws, 0, 0) { Layout = layout; Rows = rows; }
        public UltraGridLayout Layout { get; }
        public RowsCollection Rows { get; }
        public bool Cancel { get; set; }
    }

    public class ExportEndedEventArgs : ExcelExportEventArgs
    {
        internal ExportEndedEventArgs(Workbook wb, Worksheet ws, int row, bool canceled) : base(wb, ws, row, 0) { Canceled = canceled; }
        public bool Canceled { get; }
    }

    public class InitializeColumnEventArgs : EventArgs
    {
        /// <summary>
        /// ExcelFormatStr starts out here as the .NET format string, unchanged. The Infragistics
        /// exporter first tries to turn that string into an Excel number format, so in this stub a
        /// handler that needs an Excel format must set it itself.
        /// </summary>
        internal InitializeColumnEventArgs(UltraGridColumn column, string frameworkFormat) { Column = column; FrameworkFormatStr = frameworkFormat; ExcelFormatStr = frameworkFormat; }
        public UltraGridColumn Column { get; }
        public string FrameworkFormatStr { get; }
        public string ExcelFormatStr { get; set; }
        public IFormatProvider FormatInfo => Column.FormatInfo;
    }

    public class CellExportingEventArgs : ExcelExportEventArgs
    {
        internal CellExportingEventArgs(Workbook wb, Worksheet ws, int row, int col, UltraGridRow gridRow, UltraGridColumn column, object value) : base(wb, ws, row, col) { GridRow = gridRow; GridColumn = column; Value = value; }
        public UltraGridRow GridRow { get; }
        public UltraGridColumn GridColumn { get; }
        public object Value { get; set; }
        public bool Cancel { get; set; }
    }

    public class CellExportedEventArgs : ExcelExportEventArgs
    {
        internal CellExportedEventArgs(Workbook wb, Worksheet ws, int row, int col, UltraGridRow gridRow, UltraGridColumn column) : base(wb, ws, row, col) { GridRow = gridRow; GridColumn = column; }
        public UltraGridRow GridRow { get; }
        public UltraGridColumn GridColumn { get; }
    }

    public class RowExportingEventArgs : ExcelExportEventArgs
    {
        internal RowExportingEventArgs(Workbook wb, Worksheet ws, int row, UltraGridRow gridRow) : base(wb, ws, row, 0) { GridRow = gridRow; }
        public UltraGridRow GridRow { get; }
        public bool Cancel { get; set; }
    }

    [ToolboxItem(true)]
    public class UltraGridExcelExporter : Component
    {
        public UltraGridExcelExporter() { }
        public UltraGridExcelExporter(IContainer container) : this() { container?.Add(this); }

        public event EventHandler<ExportStartedEventArgs> ExportStarted;
        public event EventHandler<InitializeColumnEventArgs> InitializeColumn;
        public event EventHandler<RowExportingEventArgs> RowExporting;
        public event EventHandler<CellExportingEventArgs> CellExporting;
        public event EventHandler<CellExportedEventArgs> CellExported;
        public event EventHandler<ExportEndedEventArgs> ExportEnded;

        public Workbook Export(UltraGrid grid, string fileName) => Export(grid, fileName, WorkbookFormat.Excel2007);

        public Workbook Export(UltraGrid grid, string fileName, WorkbookFormat format)
        {
            var wb = new Workbook(format);
            if (DoExport(grid, wb.Worksheets.Add("Sheet1"), 0, 0)) wb.Save(fileName);
            return wb;
        }

        public Workbook Export(UltraGrid grid, Workbook workbook)
        {
            var ws = workbook.Worksheets.Count > 0 ? workbook.Worksheets[0] : workbook.Worksheets.Add("Sheet1");
            Export(grid, ws, 0, 0);
            return workbook;
        }

        public Workbook Export(UltraGrid grid, Worksheet worksheet) { Export(grid, worksheet, 0, 0); return worksheet.Workbook; }

        public Workbook Export(UltraGrid grid, Worksheet worksheet, int startRow, int startColumn)
        {
            DoExport(grid, worksheet, startRow, startColumn);
            return worksheet.Workbook;
        }

        private bool DoExport(UltraGrid grid, Worksheet ws, int startRow, int startColumn)
        {
            grid.UpdateData();
            var wb = ws.Workbook;
            var band = grid.DisplayLayout.FirstBand;
            var started = new ExportStartedEventArgs(wb, ws, grid.DisplayLayout, grid.Rows);
            ExportStarted?.Invoke(this, started);
            if (started.Cancel) { ExportEnded?.Invoke(this, new ExportEndedEventArgs(wb, ws, startRow, true)); return false; }
            if (band == null) { ExportEnded?.Invoke(this, new ExportEndedEventArgs(wb, ws, startRow, false)); return true; }

            var cols = band.OrderedColumns(false);
            var formats = new string[cols.Count];
            for (int i = 0; i < cols.Count; i++)
            {
                var ic = new InitializeColumnEventArgs(cols[i], cols[i].Format);
                InitializeColumn?.Invoke(this, ic);
                formats[i] = ic.ExcelFormatStr;
                ws.Columns[startColumn + i].Width = Math.Max(8, cols[i].Width / 7) * 256;
            }

            int r = startRow;
            if (band.ColHeadersVisible)
            {
                for (int i = 0; i < cols.Count; i++)
                {
                    var hc = ws.Rows[r].Cells[startColumn + i];
                    hc.Value = cols[i].Header.Caption;
                    hc.CellFormat.Font.Bold = true;
                }
                r++;
            }

            // Only the root rows of the first band are written, with no child rows. The
            // Infragistics exporter walks every band.
            foreach (var row in grid.Rows.List.ToArray())
            {
                if (row.IsFilteredOut || row.Hidden) continue;
                var re = new RowExportingEventArgs(wb, ws, r, row);
                RowExporting?.Invoke(this, re);
                if (re.Cancel) continue;
                for (int i = 0; i < cols.Count; i++)
                {
                    int c = startColumn + i;
                    var cell = row.Cells[cols[i]];
                    object value = cell.EffectiveValueList != null ? cell.Text : cell.Value;
                    if (value is DBNull) value = null;
                    if (value is System.Drawing.Image) value = null;
                    var ce = new CellExportingEventArgs(wb, ws, r, c, row, cols[i], value);
                    CellExporting?.Invoke(this, ce);
                    if (ce.Cancel) continue;
                    var xc = ws.Rows[r].Cells[c];
                    xc.Value = ce.Value is DBNull ? null : ce.Value;
                    xc.CellFormat.FormatString = formats[i];
                    CellExported?.Invoke(this, new CellExportedEventArgs(wb, ws, r, c, row, cols[i]));
                }
                r++;
            }

            var sums = band.Summaries.items.Where(s => !s.Hidden && s.SourceColumn != null).ToList();
            if (sums.Count > 0)
            {
                foreach (var s in sums)
                {
                    var pc = s.SummaryPosition == SummaryPosition.UseSummaryPositionColumn ? s.SummaryPositionColumn : s.SourceColumn;
                    int i = cols.IndexOf(pc);
                    if (i < 0) i = cols.IndexOf(s.SourceColumn);
                    if (i < 0) continue;
                    var xc = ws.Rows[r].Cells[startColumn + i];
                    xc.Value = s.Value;
                    xc.CellFormat.FormatString = formats[cols.IndexOf(s.SourceColumn) >= 0 ? cols.IndexOf(s.SourceColumn) : i];
                    xc.CellFormat.Font.Bold = true;
                }
                r++;
            }
            ExportEnded?.Invoke(this, new ExportEndedEventArgs(wb, ws, r, false));
            return true;
        }
    }
}
