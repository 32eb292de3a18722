// Stand-in for the Infragistics grid: the display layout (override settings, bands, columns, headers), keeping what changes what a user sees or can do and handing changes to the grid.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinGrid
{
    public class UltraGridLayout
    {
        private readonly UltraGrid grid;
        private Appearance appearance, captionAppearance;

        internal UltraGridLayout(UltraGrid grid)
        {
            this.grid = grid;
            Override = new UltraGridOverride(Changed);
            Bands = new BandsCollection(this);
            BandsSerializer = new BandsSerializer(this);
            GroupByBox = new GroupByBox();
            uiElement = new UltraGridUIElement(grid);
        }

        public UltraGrid Grid => grid;
        public UltraGridOverride Override { get; }
        public BandsCollection Bands { get; }
        public BandsSerializer BandsSerializer { get; }
        public GroupByBox GroupByBox { get; }
        private readonly UltraGridUIElement uiElement;
        public UltraGridUIElement UIElement { get { uiElement.Rebuild(); return uiElement; } }
        public Appearance Appearance { get => appearance ?? (appearance = new Appearance()); set { appearance = value; Changed(); } }
        public Appearance CaptionAppearance { get => captionAppearance ?? (captionAppearance = new Appearance()); set => captionAppearance = value; }
        public AutoFitStyle AutoFitStyle { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
        public UIElementBorderStyle BorderStyleCaption { get; set; }
        public DefaultableBoolean CaptionVisible { get; set; }
        public string ClipboardCellSeparator { get; set; } = "\t";
        public int MaxColScrollRegions { get; set; }
        public int MaxRowScrollRegions { get; set; }
        public ScrollBounds ScrollBounds { get; set; }
        public ScrollStyle ScrollStyle { get; set; }
        public TabNavigation TabNavigation { get; set; }
        public ViewStyle ViewStyle { get; set; }

        internal void Changed() { grid?.LayoutChanged(); }

        internal UltraGridBand FirstBand => Bands.Count > 0 ? Bands[0] : null;

        public void SaveAsXml(string fileName) { SaveAsXml(fileName, PropertyCategories.All); }
        public void SaveAsXml(string fileName, PropertyCategories categories)
        {
            using (var fs = new FileStream(fileName, FileMode.Create, FileAccess.Write)) SaveAsXml(fs, categories);
        }
        public void SaveAsXml(Stream stream) { SaveAsXml(stream, PropertyCategories.All); }
        /// <summary>
        /// The categories argument is ignored, and LayoutXml writes the whole layout. The
        /// Infragistics grid saves only the property categories asked for.
        /// </summary>
        public void SaveAsXml(Stream stream, PropertyCategories categories) { LayoutXml.Save(this, stream); }

        public void LoadFromXml(string fileName) { LoadFromXml(fileName, PropertyCategories.All); }
        public void LoadFromXml(string fileName, PropertyCategories categories)
        {
            using (var fs = new FileStream(fileName, FileMode.Open, FileAccess.Read)) LoadFromXml(fs, categories);
        }
        public void LoadFromXml(Stream stream) { LoadFromXml(stream, PropertyCategories.All); }
        /// <summary>
        /// Categories are ignored here too, so the whole stored layout is applied. The Infragistics
        /// grid restores only the categories asked for.
        /// </summary>
        public void LoadFromXml(Stream stream, PropertyCategories categories)
        {
            LayoutXml.Load(this, stream);
            Changed();
        }
    }

    public class UltraGridOverride
    {
        private readonly Action changed;
        private AllowAddNew allowAddNew;
        private DefaultableBoolean allowDelete, allowUpdate, allowRowFiltering, rowSelectors, summaryFooterCaptionVisible;
        private CellClickAction cellClickAction;
        private SelectType selectTypeRow, selectTypeCell, selectTypeCol;
        private HeaderClickAction headerClickAction;
        private FilterUIType filterUIType;
        private RowFilterAction rowFilterAction;
        private SummaryDisplayAreas summaryDisplayArea;
        private AllowColMoving allowColMoving;
        private AllowColSizing allowColSizing;
        private RowSizing rowSizing;
        private readonly Dictionary<string, Appearance> appearances = new Dictionary<string, Appearance>();

        internal UltraGridOverride(Action changed) { this.changed = changed; }

        private void Changed() { changed?.Invoke(); }
        private Appearance GetApp(string name) { if (!appearances.TryGetValue(name, out var a)) { a = new Appearance(); appearances[name] = a; } return a; }
        private void SetApp(string name, Appearance a) { appearances[name] = a; Changed(); }
        internal Appearance Peek(string name) { appearances.TryGetValue(name, out var a); return a; }

        public AllowAddNew AllowAddNew { get => allowAddNew; set { allowAddNew = value; Changed(); } }
        public DefaultableBoolean AllowDelete { get => allowDelete; set { allowDelete = value; Changed(); } }
        public DefaultableBoolean AllowUpdate { get => allowUpdate; set { allowUpdate = value; Changed(); } }
        public DefaultableBoolean AllowRowFiltering { get => allowRowFiltering; set { allowRowFiltering = value; Changed(); } }
        public DefaultableBoolean RowSelectors { get => rowSelectors; set { rowSelectors = value; Changed(); } }
        public CellClickAction CellClickAction { get => cellClickAction; set { cellClickAction = value; Changed(); } }
        public SelectType SelectTypeRow { get => selectTypeRow; set { selectTypeRow = value; Changed(); } }
        public SelectType SelectTypeCell { get => selectTypeCell; set { selectTypeCell = value; Changed(); } }
        public SelectType SelectTypeCol { get => selectTypeCol; set { selectTypeCol = value; Changed(); } }
        public HeaderClickAction HeaderClickAction { get => headerClickAction; set { headerClickAction = value; Changed(); } }
        public FilterUIType FilterUIType { get => filterUIType; set { filterUIType = value; Changed(); } }
        public RowFilterAction RowFilterAction { get => rowFilterAction; set { rowFilterAction = value; Changed(); } }
        public SummaryDisplayAreas SummaryDisplayArea { get => summaryDisplayArea; set { summaryDisplayArea = value; Changed(); } }
        public DefaultableBoolean SummaryFooterCaptionVisible { get => summaryFooterCaptionVisible; set { summaryFooterCaptionVisible = value; Changed(); } }
        public AllowColMoving AllowColMoving { get => allowColMoving; set { allowColMoving = value; Changed(); } }
        public AllowColSizing AllowColSizing { get => allowColSizing; set { allowColSizing = value; Changed(); } }
        public RowSizing RowSizing { get => rowSizing; set { rowSizing = value; Changed(); } }
        public object FilterUIProvider { get; set; }

        // Kept as set, without effect on the plain view.
        public AllowColSwapping AllowColSwapping { get; set; }
        public AllowRowSummaries AllowRowSummaries { get; set; }
        public UIElementBorderStyle BorderStyleCell { get; set; }
        public UIElementBorderStyle BorderStyleRow { get; set; }
        public UIElementBorderStyle BorderStyleSummaryFooter { get; set; }
        public UIElementBorderStyle BorderStyleSummaryFooterCaption { get; set; }
        public CellDisplayStyle CellDisplayStyle { get; set; }
        public int CellPadding { get; set; }
        public ColumnSizingArea ColumnSizingArea { get; set; }
        public GroupBySummaryDisplayStyle GroupBySummaryDisplayStyle { get; set; }
        public HeaderStyle HeaderStyle { get; set; }
        public RowSelectorHeaderStyle RowSelectorHeaderStyle { get; set; }
        public RowSizingArea RowSizingArea { get; set; }

        public Appearance ActiveCellAppearance { get => GetApp("ActiveCell"); set => SetApp("ActiveCell", value); }
        public Appearance ActiveRowAppearance { get => GetApp("ActiveRow"); set => SetApp("ActiveRow", value); }
        public Appearance AddRowAppearance { get => GetApp("AddRow"); set => SetApp("AddRow", value); }
        public Appearance CardAreaAppearance { get => GetApp("CardArea"); set => SetApp("CardArea", value); }
        public Appearance CellAppearance { get => GetApp("Cell"); set => SetApp("Cell", value); }
        public Appearance EditCellAppearance { get => GetApp("EditCell"); set => SetApp("EditCell", value); }
        public Appearance FixedHeaderAppearance { get => GetApp("FixedHeader"); set => SetApp("FixedHeader", value); }
        public Appearance GroupByRowAppearance { get => GetApp("GroupByRow"); set => SetApp("GroupByRow", value); }
        public Appearance HeaderAppearance { get => GetApp("Header"); set => SetApp("Header", value); }
        public Appearance HotTrackHeaderAppearance { get => GetApp("HotTrackHeader"); set => SetApp("HotTrackHeader", value); }
        public Appearance HotTrackRowAppearance { get => GetApp("HotTrackRow"); set => SetApp("HotTrackRow", value); }
        public Appearance RowAppearance { get => GetApp("Row"); set => SetApp("Row", value); }
        public Appearance RowSelectorHeaderAppearance { get => GetApp("RowSelectorHeader"); set => SetApp("RowSelectorHeader", value); }
        public Appearance SelectedCellAppearance { get => GetApp("SelectedCell"); set => SetApp("SelectedCell", value); }
        public Appearance SelectedRowAppearance { get => GetApp("SelectedRow"); set => SetApp("SelectedRow", value); }
        public Appearance SummaryFooterAppearance { get => GetApp("SummaryFooter"); set => SetApp("SummaryFooter", value); }
        public Appearance SummaryFooterCaptionAppearance { get => GetApp("SummaryFooterCaption"); set => SetApp("SummaryFooterCaption", value); }
        public Appearance SummaryValueAppearance { get => GetApp("SummaryValue"); set => SetApp("SummaryValue", value); }
        public Appearance TemplateAddRowAppearance { get => GetApp("TemplateAddRow"); set => SetApp("TemplateAddRow", value); }
        public Appearance TemplateAddRowPromptAppearance { get => GetApp("TemplateAddRowPrompt"); set => SetApp("TemplateAddRowPrompt", value); }
    }

    public class GroupByBox
    {
        private Appearance appearance, bandLabelAppearance, promptAppearance;
        public Appearance Appearance { get => appearance ?? (appearance = new Appearance()); set => appearance = value; }
        public Appearance BandLabelAppearance { get => bandLabelAppearance ?? (bandLabelAppearance = new Appearance()); set => bandLabelAppearance = value; }
        public Appearance PromptAppearance { get => promptAppearance ?? (promptAppearance = new Appearance()); set => promptAppearance = value; }
        public UIElementBorderStyle BorderStyle { get; set; }
        /// <summary>
        /// Hidden by default in this stub. The Infragistics grid shows the group-by box unless it
        /// is hidden.
        /// </summary>
        public bool Hidden { get; set; } = true;
        public string Prompt { get; set; }
    }

    /// <summary>Keyed list with keys compared without case, as the grid's collections do.</summary>
    public abstract class KeyedItems<T> : IEnumerable where T : class
    {
        internal readonly List<T> items = new List<T>();
        protected abstract string KeyOf(T item);
        public int Count => items.Count;
        public T this[int index] => items[index];
        public T this[string key]
        {
            get
            {
                var t = Find(key);
                if (t == null) throw new ArgumentException("Key not found: " + key, nameof(key));
                return t;
            }
        }
        internal T Find(string key) { foreach (var t in items) if (string.Equals(KeyOf(t), key, StringComparison.OrdinalIgnoreCase)) return t; return null; }
        public bool Exists(string key) => Find(key) != null;
        public int IndexOf(T item) => items.IndexOf(item);
        public int IndexOf(string key) { var t = Find(key); return t == null ? -1 : items.IndexOf(t); }
        public bool Contains(T item) => items.Contains(item);
        IEnumerator IEnumerable.GetEnumerator() => items.GetEnumerator();
    }

    public class BandsCollection : KeyedItems<UltraGridBand>
    {
        private readonly UltraGridLayout layout;
        internal BandsCollection(UltraGridLayout layout) { this.layout = layout; }
        protected override string KeyOf(UltraGridBand b) => b.Key;
        public UltraGridLayout Layout => layout;
        internal void AddBand(UltraGridBand band)
        {
            var old = Find(band.Key);
            if (old != null) items.Remove(old);
            band.Layout = layout;
            items.Add(band);
        }
        internal void Clear() { items.Clear(); }
        public IEnumerator GetEnumerator() => items.GetEnumerator();
    }

    /// <summary>The designer hands its bands to the layout through this.</summary>
    public class BandsSerializer
    {
        private readonly UltraGridLayout layout;
        internal BandsSerializer(UltraGridLayout layout) { this.layout = layout; }
        public void Add(UltraGridBand band) { layout.Bands.AddBand(band); layout.Changed(); }
    }

    public class BandHeader
    {
        private Appearance appearance;
        public Appearance Appearance { get => appearance ?? (appearance = new Appearance()); set => appearance = value; }
        public string Caption { get; set; }
    }

    public class UltraGridBand
    {
        private string summaryFooterCaption;
        private bool colHeadersVisible = true;

        /// <summary>
        /// parentIndex is ignored, so every band sits in the layout without a parent. In the
        /// Infragistics grid it names the index of the parent band and makes this band its child.
        /// </summary>
        public UltraGridBand(string key, int parentIndex)
        {
            Key = key;
            Columns = new ColumnsCollection(this);
            ColumnFilters = new ColumnFiltersCollection(this);
            Summaries = new SummarySettingsCollection(this);
            SortedColumns = new SortedColumnsCollection(this);
            Override = new UltraGridOverride(Changed);
            Header = new BandHeader();
        }

        public string Key { get; set; }
        public UltraGridLayout Layout { get; internal set; }
        public int Index => Layout == null ? 0 : Layout.Bands.IndexOf(this);
        public ColumnsCollection Columns { get; }
        public ColumnFiltersCollection ColumnFilters { get; }
        public SummarySettingsCollection Summaries { get; }
        public SortedColumnsCollection SortedColumns { get; }
        public UltraGridOverride Override { get; }
        public BandHeader Header { get; }
        public bool CardView { get; set; }
        public int ColHeaderLines { get; set; } = 1;
        public bool ColHeadersVisible { get => colHeadersVisible; set { colHeadersVisible = value; Changed(); } }
        public RowLayoutStyle RowLayoutStyle { get; set; }
        public string SummaryFooterCaption { get => summaryFooterCaption; set { summaryFooterCaption = value; Changed(); } }

        internal UltraGrid Grid => Layout?.Grid;
        internal void Changed() { Layout?.Changed(); }

        internal T Resolve<T>(Func<UltraGridOverride, T> pick) where T : struct
        {
            var v = pick(Override);
            if (!Equals(v, default(T)) || Layout == null) return v;
            return pick(Layout.Override);
        }

        internal Appearance ResolveApp(string name) => Override.Peek(name) ?? Layout?.Override.Peek(name);

        /// <summary>Columns in the order the user sees them, hidden ones left out.</summary>
        internal List<UltraGridColumn> OrderedColumns(bool withHidden)
        {
            var list = new List<UltraGridColumn>();
            foreach (UltraGridColumn c in Columns.items) if (withHidden || !c.Hidden) list.Add(c);
            list.Sort((a, b) => a.Header.VisiblePosition != b.Header.VisiblePosition ? a.Header.VisiblePosition.CompareTo(b.Header.VisiblePosition) : a.Index.CompareTo(b.Index));
            return list;
        }
    }

    public class ColumnsCollection : KeyedItems<UltraGridColumn>
    {
        private readonly UltraGridBand band;
        internal ColumnsCollection(UltraGridBand band) { this.band = band; }
        protected override string KeyOf(UltraGridColumn c) => c.Key;
        public UltraGridBand Band => band;

        public void AddRange(object[] columns)
        {
            foreach (var o in columns) if (o is UltraGridColumn c) Attach(c);
            band.Changed();
        }

        public UltraGridColumn Add(string key) { return Add(key, key); }
        public UltraGridColumn Add(string key, string caption)
        {
            var c = new UltraGridColumn(key);
            c.Header.Caption = caption;
            c.IsUnbound = true;
            Attach(c);
            band.Changed();
            return c;
        }

        internal void Attach(UltraGridColumn c)
        {
            var old = Find(c.Key);
            if (old != null) items.Remove(old);
            c.Band = band;
            if (c.Header.VisiblePosition < 0) c.Header.VisiblePosition = NextPosition();
            items.Add(c);
            if (c.SortIndicator == SortIndicator.Ascending || c.SortIndicator == SortIndicator.Descending)
                if (!band.SortedColumns.Contains(c)) band.SortedColumns.items.Add(c);
        }

        internal int NextPosition() { int p = 0; foreach (var x in items) p = Math.Max(p, x.Header.VisiblePosition + 1); return p; }
        internal void Detach(UltraGridColumn c) { items.Remove(c); band.SortedColumns.items.Remove(c); }

        public ColumnEnumerator GetEnumerator() => new ColumnEnumerator(items);
    }

    public class ColumnEnumerator : IEnumerator
    {
        private readonly List<UltraGridColumn> list; private int pos = -1;
        internal ColumnEnumerator(List<UltraGridColumn> list) { this.list = new List<UltraGridColumn>(list); }
        public UltraGridColumn Current => list[pos];
        object IEnumerator.Current => Current;
        public bool MoveNext() => ++pos < list.Count;
        public void Reset() { pos = -1; }
    }

    public class SortedColumnsCollection : KeyedItems<UltraGridColumn>
    {
        private readonly UltraGridBand band;
        internal SortedColumnsCollection(UltraGridBand band) { this.band = band; }
        protected override string KeyOf(UltraGridColumn c) => c.Key;
        public void Add(UltraGridColumn column, bool descending)
        {
            if (!items.Contains(column)) items.Add(column);
            column.SetSort(descending ? SortIndicator.Descending : SortIndicator.Ascending);
            band.Grid?.ResortAndRefresh();
        }
        public void Clear()
        {
            foreach (var c in items) c.SetSort(SortIndicator.None);
            items.Clear();
            band.Grid?.ResortAndRefresh();
        }
        public IEnumerator GetEnumerator() => items.GetEnumerator();
    }

    public class ColumnHeader
    {
        private string caption;
        private int visiblePosition = -1;
        private Appearance appearance;
        internal ColumnHeader(UltraGridColumn column) { Column = column; }
        public UltraGridColumn Column { get; }
        public string Caption { get => caption ?? Column.Key; set { caption = value; Column.Changed(); } }
        public int VisiblePosition { get => visiblePosition; set { visiblePosition = value; Column.Changed(); } }
        public Appearance Appearance { get => appearance ?? (appearance = new Appearance()); set { appearance = value; Column.Changed(); } }
        public string ToolTipText { get; set; }
        public HeaderCheckBoxAlignment CheckBoxAlignment { get; set; }
        public HeaderCheckBoxSynchronization CheckBoxSynchronization { get; set; }
        public HeaderCheckBoxVisibility CheckBoxVisibility { get; set; }
        internal bool HasCaption => caption != null;
    }

    public class RowLayoutColumnInfo
    {
        public Size PreferredCellSize { get; set; }
        public Size PreferredLabelSize { get; set; }
        public int OriginX { get; set; }
        public int OriginY { get; set; }
        public int SpanX { get; set; }
        public int SpanY { get; set; }
    }

    public class UltraGridColumn
    {
        private bool hidden;
        private int width = 100;
        private string format;
        private Activation cellActivation;
        private Appearance cellAppearance, filterCellAppearance;
        private ColumnStyle style;
        private object valueList;
        private SortIndicator sortIndicator;
        private DefaultableBoolean allowRowFiltering;

        public UltraGridColumn(string key)
        {
            Key = key;
            Header = new ColumnHeader(this);
        }

        public UltraGridColumn(string key, int valueListIndex, object valueList, int sortIndex, SortIndicator sortIndicator, bool hidden) : this(key)
        {
            this.valueList = valueList;
            this.sortIndicator = sortIndicator;
            this.hidden = hidden;
        }

        public string Key { get; set; }
        public UltraGridBand Band { get; internal set; }
        public int Index => Band == null ? -1 : Band.Columns.IndexOf(this);
        public ColumnHeader Header { get; }
        internal PropertyDescriptor Descriptor { get; set; }
        internal bool IsUnbound { get; set; }
        internal Type dataType;
        public Type DataType { get => dataType ?? Descriptor?.PropertyType ?? typeof(string); set => dataType = value; }
        public bool IsBound => Descriptor != null;

        internal void Changed() { Band?.Changed(); }

        public bool Hidden { get => hidden; set { if (hidden == value) return; hidden = value; Changed(); } }
        public int Width { get => width; set { width = value; Changed(); } }
        public int MinWidth { get; set; }
        public int MaxWidth { get; set; }
        public string Format { get => format; set { format = value; Changed(); } }
        public IFormatProvider FormatInfo { get; set; }
        public Activation CellActivation { get => cellActivation; set { cellActivation = value; Changed(); } }
        public Appearance CellAppearance { get => cellAppearance ?? (cellAppearance = new Appearance()); set { cellAppearance = value; Changed(); } }
        internal Appearance PeekCellAppearance => cellAppearance;
        public Appearance FilterCellAppearance { get => filterCellAppearance ?? (filterCellAppearance = new Appearance()); set => filterCellAppearance = value; }
        public ColumnStyle Style { get => style; set { style = value; Changed(); } }
        /// <summary>A ValueList (or anything with DataValue/DisplayText items): the cells show the DisplayText of their value.</summary>
        public object ValueList { get => valueList; set { valueList = value; Changed(); } }
        public object EditorComponent { get; set; }
        public object Editor { get; set; }
        public object DefaultCellValue { get; set; }
        public DefaultableBoolean AllowRowFiltering { get => allowRowFiltering; set { allowRowFiltering = value; Changed(); } }
        public DefaultableBoolean AutoSizeEdit { get; set; }
        public ColumnAutoSizeMode AutoSizeMode { get; set; }
        public ButtonDisplayStyle ButtonDisplayStyle { get; set; }
        public CellDisplayStyle CellDisplayStyle { get; set; }
        public DefaultableBoolean CellMultiLine { get; set; }
        public string ColumnChooserCaption { get; set; }
        public ExcludeFromColumnChooser ExcludeFromColumnChooser { get; set; }
        public string MaskInput { get; set; }
        public int MaxLength { get; set; }
        public object MaxValue { get; set; }
        public object MinValue { get; set; }
        public char PromptChar { get; set; } = '_';
        public TipStyle TipStyleCell { get; set; }
        public bool UseEditorMaskSettings { get; set; }
        public RowLayoutColumnInfo RowLayoutColumnInfo { get; } = new RowLayoutColumnInfo();
        public object Tag { get; set; }

        public SortIndicator SortIndicator
        {
            get => sortIndicator;
            set
            {
                sortIndicator = value;
                if (Band == null) return;
                var sc = Band.SortedColumns.items;
                if (value == SortIndicator.Ascending || value == SortIndicator.Descending) { if (!sc.Contains(this)) sc.Add(this); }
                else sc.Remove(this);
                Band.Grid?.ResortAndRefresh();
            }
        }
        internal void SetSort(SortIndicator s) { sortIndicator = s; }

        public System.Windows.Forms.CheckState GetHeaderCheckedState(RowsCollection rows)
        {
            bool any = false, all = true;
            if (rows != null)
                foreach (UltraGridRow r in rows.List)
                {
                    if (r.IsFilteredOut) continue;
                    var v = r.Cells[this].Value;
                    bool b = v is bool x && x;
                    any |= b; all &= b;
                }
            if (!any) return System.Windows.Forms.CheckState.Unchecked;
            return all ? System.Windows.Forms.CheckState.Checked : System.Windows.Forms.CheckState.Indeterminate;
        }

        public void PerformAutoResize() { PerformAutoResize(PerformAutoSizeType.VisibleRows, true); }
        public void PerformAutoResize(PerformAutoSizeType type) { PerformAutoResize(type, true); }
        /// <summary>
        /// The type argument is ignored, and every overload sizes through the grid in the same way.
        /// In the Infragistics grid it chooses between sizing on the visible rows and sizing on all
        /// rows of the band.
        /// </summary>
        public void PerformAutoResize(PerformAutoSizeType type, bool includeHeader) { Band?.Grid?.AutoResizeColumn(this, includeHeader); }
    }

    public enum ColumnAutoSizeMode { Default = 0, None, VisibleRows, SiblingRowsOnly, AllRowsInBand }
}
