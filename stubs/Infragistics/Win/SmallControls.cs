// Stand-in for the Infragistics WinForms controls: UltraStatusBar (StatusStrip), UltraProgressBar, UltraToolTipManager (ToolTip)
// and UltraDataSource (a DataTable that grids bind); they keep the panels, texts, values, tips and rows the callers set.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinStatusBar
{
    /// <summary>
    /// Panels become ToolStripStatusLabels on a StatusStrip, the progress bar clamps its value into
    /// range, the tool tip manager passes each control's text and title to one WinForms ToolTip and
    /// reshows it when the info changes, and the data source keeps a single DataTable whose default
    /// view grids bind.
    /// </summary>
    public enum PanelSizingMode { Default = 0, Fixed, Automatic, Spring, Adjustable }
    public enum PanelStyle { Default = 0, Text, Button, StateButton, AutoStatusText, Progress, ControlContainer, Date, Time, KeyState, MDIList, CursorPosition, Marquee }

    public delegate void PanelEventHandler(object sender, PanelEventArgs e);

    public class PanelEventArgs : EventArgs
    {
        public PanelEventArgs(UltraStatusPanel panel) { Panel = panel; }
        public UltraStatusPanel Panel { get; }
    }

    public class UltraStatusPanel
    {
        internal readonly ToolStripStatusLabel Label = new ToolStripStatusLabel { TextAlign = ContentAlignment.MiddleLeft, BorderSides = ToolStripStatusLabelBorderSides.Right };
        PanelSizingMode sizingMode;
        int width = 100;

        public UltraStatusPanel() { Label.Tag = this; Label.AutoSize = false; Label.Width = width; }
        public string Key { get; set; } = "";
        public string Text { get => Label.Text; set => Label.Text = value; }
        public string ToolTipText { get => Label.ToolTipText; set => Label.ToolTipText = value; }
        public bool Visible { get => Label.Visible; set => Label.Visible = value; }
        public bool Enabled { get => Label.Enabled; set => Label.Enabled = value; }
        public int Width { get => width; set { width = value; Label.Width = value; } }
        /// <summary>
        /// Style is only stored, so every panel shows as a plain text label, whereas an
        /// Infragistics Progress, Date or Time panel shows a progress bar, the date or the time.
        /// </summary>
        public PanelStyle Style { get; set; }
        public Appearance Appearance { get; set; } = new Appearance();
        public object Tag { get; set; }
        public PanelSizingMode SizingMode
        {
            get => sizingMode;
            set
            {
                sizingMode = value;
                Label.Spring = value == PanelSizingMode.Spring;
                Label.AutoSize = value == PanelSizingMode.Automatic;
                // An Adjustable panel keeps its set width like a Fixed one, and the user cannot
                // drag it wider, unlike Infragistics, where the user can resize it.
                if (value != PanelSizingMode.Automatic) Label.Width = width;
            }
        }
    }

    public class UltraStatusPanelsCollection : IEnumerable
    {
        readonly UltraStatusBar owner;
        readonly List<UltraStatusPanel> list = new List<UltraStatusPanel>();
        internal UltraStatusPanelsCollection(UltraStatusBar owner) { this.owner = owner; }

        public int Count => list.Count;
        public UltraStatusPanel this[int index] => list[index];
        public UltraStatusPanel this[string key] => list.Find(p => string.Equals(p.Key, key, StringComparison.OrdinalIgnoreCase)) ?? throw new ArgumentException("Key not found: " + key);
        public UltraStatusPanel Add(string key) { var p = new UltraStatusPanel { Key = key }; Add(p); return p; }
        public int Add(UltraStatusPanel panel) { list.Add(panel); owner.Items.Add(panel.Label); return list.Count - 1; }
        public void AddRange(UltraStatusPanel[] panels) { foreach (var p in panels) Add(p); }
        public bool Exists(string key) => list.Exists(p => string.Equals(p.Key, key, StringComparison.OrdinalIgnoreCase));
        public void Clear() { list.Clear(); owner.Items.Clear(); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public class UltraStatusBar : StatusStrip, ISupportInitialize
    {
        readonly AppearanceSlot appearance;

        public UltraStatusBar()
        {
            SizingGrip = false;
            AutoSize = false;   // keeps the width its form gives it, not the width of its panels
            Dock = DockStyle.Bottom;
            Panels = new UltraStatusPanelsCollection(this);
            appearance = new AppearanceSlot(this);
            // ButtonClick fires for a click on any enabled panel, whatever its Style, while
            // Infragistics raises it only for Button and StateButton panels and raises PanelClick
            // for the others.
            ItemClicked += (s, e) =>
            {
                if (e.ClickedItem.Tag is UltraStatusPanel p && p.Enabled) ButtonClick?.Invoke(this, new PanelEventArgs(p));
            };
        }

        /// <summary>Raised when a panel is clicked.</summary>
        public event PanelEventHandler ButtonClick;

        public UltraStatusPanelsCollection Panels { get; }
        public Appearance Appearance { get => appearance.Value; set => appearance.Value = value; }
        public UIElementBorderStyle BorderStyle { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace Infragistics.Win.UltraWinProgressBar
{
    public enum ProgressBarStyle { Default = 0, Segmented, Continuous, SegmentedPartial }

    public class UltraProgressBar : System.Windows.Forms.ProgressBar, ISupportInitialize
    {
        readonly AppearanceSlot appearance;
        ProgressBarStyle style;

        public UltraProgressBar() { appearance = new AppearanceSlot(this); }

        public Appearance Appearance { get => appearance.Value; set => appearance.Value = value; }
        public new ProgressBarStyle Style
        {
            get => style;
            set { style = value; base.Style = value == ProgressBarStyle.Continuous ? System.Windows.Forms.ProgressBarStyle.Continuous : System.Windows.Forms.ProgressBarStyle.Blocks; }
        }
        /// <summary>The value, kept within Minimum and Maximum.</summary>
        public new int Value { get => base.Value; set => base.Value = Math.Max(Minimum, Math.Min(Maximum, value)); }
        public DefaultableBoolean UseOsThemes { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace Infragistics.Win.UltraWinToolTip
{
    public class UltraToolTipInfo
    {
        string text = "";
        readonly string title = "";
        bool enabled = true;

        public UltraToolTipInfo() { }
        public UltraToolTipInfo(string toolTipText, ToolTipImage toolTipImage, string toolTipTitle, DefaultableBoolean enabled)
        {
            text = toolTipText ?? ""; ToolTipImage = toolTipImage; title = toolTipTitle ?? ""; this.enabled = enabled != DefaultableBoolean.False;
        }

        internal event EventHandler Changed;
        public string ToolTipText { get => text; set { text = value ?? ""; Changed?.Invoke(this, EventArgs.Empty); } }
        internal string Title => title;
        public ToolTipImage ToolTipImage { get; set; }
        public DefaultableBoolean Enabled { get => enabled ? DefaultableBoolean.True : DefaultableBoolean.False; set { enabled = value != DefaultableBoolean.False; Changed?.Invoke(this, EventArgs.Empty); } }
        public Appearance Appearance { get; set; } = new Appearance();
    }

    /// <summary>Shows each control's tool tip text through a WinForms ToolTip.</summary>
    public class UltraToolTipManager : Component
    {
        readonly ToolTip tip = new ToolTip();
        readonly Dictionary<Control, UltraToolTipInfo> infos = new Dictionary<Control, UltraToolTipInfo>();

        public UltraToolTipManager() { }
        public UltraToolTipManager(IContainer container) { container?.Add(this); }

        public Control ContainingControl { get; set; }
        /// <summary>
        /// Appearance, DisplayStyle, ToolTipImage and UseAppStyling are only stored, and the tip
        /// shows just its text and title, while in Infragistics they set how the tip looks.
        /// </summary>
        public Appearance Appearance { get; set; } = new Appearance();
        public ToolTipDisplayStyle DisplayStyle { get; set; }
        public ToolTipImage ToolTipImage { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public int InitialDelay { get => tip.InitialDelay; set => tip.InitialDelay = value; }
        public int AutoPopDelay { get => tip.AutoPopDelay; set => tip.AutoPopDelay = value; }
        public bool Enabled { get => tip.Active; set => tip.Active = value; }

        public void SetUltraToolTip(Control control, UltraToolTipInfo info)
        {
            if (control == null) return;
            infos[control] = info;
            if (info != null) info.Changed += (s, e) => Show(control);
            Show(control);
        }

        void Show(Control control)
        {
            if (infos.TryGetValue(control, out var info) && info != null && info.Enabled != DefaultableBoolean.False)
            {
                tip.ToolTipTitle = info.Title;
                tip.SetToolTip(control, info.ToolTipText);
            }
            else tip.SetToolTip(control, null);
        }

        protected override void Dispose(bool disposing) { if (disposing) tip.Dispose(); base.Dispose(disposing); }
    }
}

namespace Infragistics.Win.UltraWinDataSource
{
    /// <summary>A column of the data source's band; its key is the column name.</summary>
    public class UltraDataColumn
    {
        Type dataType = typeof(string);
        public UltraDataColumn() { }
        public UltraDataColumn(string key) { Key = key; }
        internal DataColumn Column { get; set; }
        public string Key { get; set; }
        public bool ReadOnly { get; set; }
        public Type DataType
        {
            get => dataType;
            set { dataType = value ?? typeof(string); if (Column != null && Column.Table.Rows.Count == 0) Column.DataType = dataType; }
        }
    }

    public class UltraDataColumnsCollection : IEnumerable
    {
        readonly DataTable table;
        readonly List<UltraDataColumn> list = new List<UltraDataColumn>();
        internal UltraDataColumnsCollection(DataTable table) { this.table = table; }

        public int Count => list.Count;
        public UltraDataColumn this[int index] => list[index];
        public UltraDataColumn this[string key] => list.Find(c => string.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase)) ?? throw new ArgumentException("Key not found: " + key);
        public UltraDataColumn Add(string key) => Add(key, typeof(string));
        public UltraDataColumn Add(string key, Type dataType) { var c = new UltraDataColumn(key) { DataType = dataType }; Add(c); return c; }
        public int Add(UltraDataColumn column)
        {
            column.Column = table.Columns.Add(column.Key, column.DataType);
            column.Column.ReadOnly = column.ReadOnly;
            list.Add(column);
            return list.Count - 1;
        }
        public void AddRange(object[] columns) { foreach (UltraDataColumn c in columns) Add(c); }
        public bool Exists(string key) => list.Exists(c => string.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase));
        public void Clear() { table.Rows.Clear(); table.Columns.Clear(); list.Clear(); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public class UltraDataBand
    {
        internal UltraDataBand(DataTable table) { Table = table; Columns = new UltraDataColumnsCollection(table); }
        internal DataTable Table { get; }
        public string Key { get => Table.TableName; set => Table.TableName = value; }
        public UltraDataColumnsCollection Columns { get; }
    }

    /// <summary>A row; Item(key or index) reads and writes its cells (an empty cell reads as DBNull).</summary>
    public class UltraDataRow
    {
        internal UltraDataRow(DataRow row) { Row = row; }
        internal DataRow Row { get; }
        public object this[string key] { get => Row[key]; set => Row[key] = value ?? DBNull.Value; }
        public object this[int index] { get => Row[index]; set => Row[index] = value ?? DBNull.Value; }
        public int Index => Row.Table.Rows.IndexOf(Row);
        public object Tag { get; set; }
    }

    public class UltraDataRowsCollection : IEnumerable
    {
        readonly DataTable table;
        readonly List<UltraDataRow> list = new List<UltraDataRow>();
        internal UltraDataRowsCollection(DataTable table) { this.table = table; }

        public int Count => list.Count;
        public UltraDataRow this[int index] => list[index];
        public UltraDataRow Add()
        {
            var r = table.NewRow();
            table.Rows.Add(r);
            var u = new UltraDataRow(r);
            list.Add(u);
            return u;
        }
        public UltraDataRow Add(object[] cellValues) { var u = Add(); for (int i = 0; i < cellValues.Length; i++) u[i] = cellValues[i]; return u; }
        public void Remove(UltraDataRow row) { list.Remove(row); table.Rows.Remove(row.Row); }
        public void RemoveAt(int index) => Remove(list[index]);
        public void Clear() { list.Clear(); table.Rows.Clear(); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    /// <summary>An in-memory table that grids bind like any list (IListSource answers the table's view).</summary>
    public class UltraDataSource : Component, IListSource, ISupportInitialize
    {
        /// <summary>
        /// There is one band and no child bands, unlike the Infragistics data source, whose bands
        /// can hold child bands.
        /// </summary>
        readonly DataTable table = new DataTable("Band 0");

        public UltraDataSource() { Band = new UltraDataBand(table); Rows = new UltraDataRowsCollection(table); }
        public UltraDataSource(IContainer container) : this() { container?.Add(this); }

        public UltraDataBand Band { get; }
        public UltraDataRowsCollection Rows { get; }

        bool IListSource.ContainsListCollection => false;
        IList IListSource.GetList() => table.DefaultView;
        public void BeginInit() { }
        public void EndInit() { }
    }
}
