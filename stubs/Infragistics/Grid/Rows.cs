// Stand-in for the Infragistics grid: rows and cells over the bound list items, reading and writing values through the list's properties, with their appearances and activation.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinGrid
{
    public class UltraGridRow
    {
        private readonly UltraGrid grid;
        private Appearance appearance;
        private CellsCollection cells;
        private bool hidden;
        internal readonly Dictionary<UltraGridColumn, object> unboundValues = new Dictionary<UltraGridColumn, object>();
        internal Dictionary<UltraGridColumn, object> originalValues;

        internal UltraGridRow(UltraGrid grid, UltraGridBand band, int listIndex, object listObject)
        {
            this.grid = grid; Band = band; ListIndex = listIndex; ListObject = listObject;
        }

        public UltraGridBand Band { get; internal set; }
        public object ListObject { get; internal set; }
        public int ListIndex { get; internal set; }
        public int Index => IsTemplateAddRow ? -1 : grid.Rows.List.IndexOf(this);
        public CellsCollection Cells => cells ?? (cells = new CellsCollection(this));
        public Appearance Appearance
        {
            get { if (appearance == null) { appearance = new Appearance(); appearance.PropertyChanged += (o, e) => grid.InvalidateRow(this); } return appearance; }
            set { appearance = value; grid.InvalidateRow(this); }
        }
        internal Appearance PeekAppearance => appearance;
        public int Height { get; set; }
        public int RowSpacingAfter { get; set; }
        public bool Hidden { get => hidden; set { hidden = value; grid.RefilterAndRefresh(); } }
        public bool IsFilteredOut { get; internal set; }
        public bool IsTemplateAddRow { get; internal set; }
        public bool IsAddRow => IsTemplateAddRow;
        public bool IsDataRow => !IsTemplateAddRow;
        public bool IsFilterRow => false; // filters are set in the header menus, so no row is a filter row
        public bool IsActiveRow => grid.ActiveRow == this;
        public bool DataChanged => originalValues != null;
        /// <summary>
        /// ParentRow is always null in this stub, unlike Infragistics, where a row in a child band
        /// returns the row it belongs to.
        /// </summary>
        public UltraGridRow ParentRow => null;
        public object Tag { get; set; }
        public string Description { get; set; }
        public UltraGrid Grid => grid;

        public bool Selected
        {
            get => grid.IsRowSelected(this);
            set { if (value) grid.Selected.Rows.Add(this); else grid.Selected.Rows.Remove(this); }
        }

        public bool Activate() { grid.ActiveRow = this; return grid.ActiveRow == this; }
        public bool Delete() => grid.DeleteRows(new[] { this }, true);
        public bool Delete(bool displayPrompt) => grid.DeleteRows(new[] { this }, displayPrompt);
        public void PerformAutoSize() { grid.AutoSizeRow(this); }
        public void Refresh() { Refresh(RefreshRow.RefreshDisplay); }
        public void Refresh(RefreshRow action)
        {
            if (action == RefreshRow.FireInitializeRow) grid.FireInitializeRow(this, true);
            grid.InvalidateRow(this);
        }
        public bool Update() => grid.CommitRow(this);
        public void CancelUpdate() { grid.CancelRow(this); }
        /// <summary>
        /// HasChild always returns false in this stub, unlike Infragistics, where it tells whether
        /// the row has child rows.
        /// </summary>
        public bool HasChild() => false;

        internal object GetValue(UltraGridColumn column)
        {
            if (column.Descriptor != null && ListObject != null && !IsTemplateAddRow)
            {
                try { return column.Descriptor.GetValue(ListObject); }
                catch (Exception) { return null; }
            }
            unboundValues.TryGetValue(column, out var v);
            return v;
        }

        internal void SetValue(UltraGridColumn column, object value)
        {
            if (column.Descriptor == null || IsTemplateAddRow || ListObject == null)
            {
                unboundValues[column] = value;
                grid.InvalidateRow(this);
                return;
            }
            var converted = ConvertTo(value, column.Descriptor.PropertyType, ListObject is DataRowView);
            if (originalValues == null)
            {
                originalValues = new Dictionary<UltraGridColumn, object>();
                (ListObject as IEditableObject)?.BeginEdit();
            }
            if (!originalValues.ContainsKey(column)) originalValues[column] = GetValue(column);
            column.Descriptor.SetValue(ListObject, converted);
            grid.InvalidateRow(this);
        }

        internal static object ConvertTo(object value, Type type, bool dbNullForEmpty)
        {
            var target = Nullable.GetUnderlyingType(type) ?? type;
            bool empty = value == null || value is DBNull || (value is string s && s.Length == 0 && target != typeof(string));
            if (empty) return dbNullForEmpty ? DBNull.Value : (target.IsValueType && Nullable.GetUnderlyingType(type) == null ? Activator.CreateInstance(target) : null);
            if (target.IsInstanceOfType(value) || target == typeof(object)) return value;
            if (target.IsEnum) return Enum.ToObject(target, Convert.ChangeType(value, Enum.GetUnderlyingType(target), CultureInfo.CurrentCulture));
            if (target == typeof(string)) return Convert.ToString(value, CultureInfo.CurrentCulture);
            return Convert.ChangeType(value, target, CultureInfo.CurrentCulture);
        }
    }

    public class UltraGridCell
    {
        private Appearance appearance;
        private Activation? activation;
        private bool hidden;
        internal UltraGridCell(UltraGridRow row, UltraGridColumn column) { Row = row; Column = column; }

        public UltraGridRow Row { get; }
        public UltraGridColumn Column { get; }
        public UltraGridBand Band => Column.Band;
        public object Value
        {
            get => Row.GetValue(Column);
            set => Row.Grid.SetCellValue(this, value, false);
        }
        public string Text => Row.Grid.IsEditing(this) ? (Row.Grid.EditingText ?? FormatText(Value)) : FormatText(Value);
        public object OriginalValue => Row.originalValues != null && Row.originalValues.TryGetValue(Column, out var v) ? v : Value;
        public bool DataChanged => Row.originalValues != null && Row.originalValues.ContainsKey(Column);
        public Activation Activation
        {
            get => activation ?? Column.CellActivation;
            set { activation = value; Row.Grid.InvalidateRow(Row); }
        }
        internal bool HasOwnActivation => activation.HasValue;
        public Appearance Appearance
        {
            get { if (appearance == null) { appearance = new Appearance(); appearance.PropertyChanged += (o, e) => Row.Grid.InvalidateRow(Row); } return appearance; }
            set { appearance = value; Row.Grid.InvalidateRow(Row); }
        }
        internal Appearance PeekAppearance => appearance;
        public object EditorComponent { get; set; }
        public object ValueList { get; set; }
        public bool Hidden { get => hidden; set { hidden = value; Row.Grid.InvalidateRow(Row); } }
        public string ToolTipText { get; set; }
        public object Tag { get; set; }
        public bool IsActiveCell => Row.Grid.ActiveCell == this;
        public bool IsInEditMode => Row.Grid.IsEditing(this);
        /// <summary>The cell's accessible object: its Name is the column's caption, its Value the shown text.</summary>
        public System.Windows.Forms.AccessibleObject AccessibilityObject => new CellAccessibleObject(this);
        /// <summary>
        /// Setting Selected on a cell selects or deselects its whole row in this stub, unlike
        /// Infragistics, which keeps selected cells in their own collection, apart from the
        /// selected rows.
        /// </summary>
        public bool Selected { get => Row.Selected; set => Row.Selected = value; }
        public bool Activate() { Row.Grid.ActiveCell = this; return Row.Grid.ActiveCell == this; }
        /// <summary>
        /// The undo flag is ignored in this stub, unlike Infragistics, where it decides whether the
        /// change goes on the undo stack; the value is simply assigned through Value.
        /// </summary>
        public void SetValue(object value, bool storeInUndoStatck) { Value = value; }

        internal object EffectiveValueList => ValueList ?? Column.ValueList ?? ValueLists.FromEditor(EditorComponent ?? Column.EditorComponent);

        internal string FormatText(object value)
        {
            if (value == null || value is DBNull) return "";
            var vl = EffectiveValueList;
            if (vl != null)
            {
                var t = ValueLists.DisplayText(vl, value);
                if (t != null) return t;
            }
            var fmt = Column.Format;
            if (!string.IsNullOrEmpty(fmt) && value is IFormattable f)
            {
                try { return f.ToString(fmt, Column.FormatInfo ?? CultureInfo.CurrentCulture); } catch (FormatException) { }
            }
            if (value is DateTime d && d.TimeOfDay == TimeSpan.Zero) return d.ToString("d", CultureInfo.CurrentCulture);
            return Convert.ToString(value, CultureInfo.CurrentCulture);
        }
    }

    internal sealed class CellAccessibleObject : System.Windows.Forms.AccessibleObject
    {
        private readonly UltraGridCell cell;
        public CellAccessibleObject(UltraGridCell cell) { this.cell = cell; }
        public override string Name { get => cell.Column.Header.Caption; set { } }
        public override string Value { get => cell.Text; set => cell.Value = value; }
        public override System.Windows.Forms.AccessibleRole Role => System.Windows.Forms.AccessibleRole.Cell;
    }

    public class CellsCollection : IEnumerable
    {
        private readonly UltraGridRow row;
        private readonly Dictionary<UltraGridColumn, UltraGridCell> cells = new Dictionary<UltraGridColumn, UltraGridCell>();
        internal CellsCollection(UltraGridRow row) { this.row = row; }
        public int Count => row.Band.Columns.Count;
        public UltraGridCell this[int index] => this[row.Band.Columns[index]];
        public UltraGridCell this[string key] => this[row.Band.Columns[key]];
        public UltraGridCell this[UltraGridColumn column]
        {
            get
            {
                if (column == null) throw new ArgumentNullException(nameof(column));
                if (!cells.TryGetValue(column, out var c)) { c = new UltraGridCell(row, column); cells[column] = c; }
                return c;
            }
        }
        public bool Exists(string key) => row.Band.Columns.Exists(key);
        public CellEnumerator GetEnumerator()
        {
            var list = new List<UltraGridCell>();
            foreach (UltraGridColumn c in row.Band.Columns.items) list.Add(this[c]);
            return new CellEnumerator(list);
        }
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class CellEnumerator : IEnumerator
    {
        private readonly List<UltraGridCell> list; private int pos = -1;
        internal CellEnumerator(List<UltraGridCell> list) { this.list = list; }
        public UltraGridCell Current => list[pos];
        object IEnumerator.Current => Current;
        public bool MoveNext() => ++pos < list.Count;
        public void Reset() { pos = -1; }
    }

    public class RowsCollection : IEnumerable
    {
        private readonly UltraGrid grid;
        internal readonly List<UltraGridRow> List = new List<UltraGridRow>();
        internal RowsCollection(UltraGrid grid) { this.grid = grid; }
        public int Count => List.Count;
        public UltraGridRow this[int index] => List[index];
        public UltraGridBand Band => grid.DisplayLayout.FirstBand;
        public int FilteredInRowCount { get { int n = 0; foreach (var r in List) if (!r.IsFilteredOut) n++; return n; } }
        public int VisibleRowCount { get { int n = 0; foreach (var r in List) if (!r.IsFilteredOut && !r.Hidden) n++; return n; } }
        public UltraGridRow GetRowWithListIndex(int listIndex) { foreach (var r in List) if (r.ListIndex == listIndex) return r; return null; }
        public UltraGridRow[] GetFilteredInNonGroupByRows() => List.FindAll(r => !r.IsFilteredOut).ToArray();
        public UltraGridRow[] GetAllNonGroupByRows() => List.ToArray();
        public UltraGridRow[] All => List.ToArray();
        public void Refresh(RefreshRow action)
        {
            if (action == RefreshRow.ReloadData) { grid.SyncRows(); return; }
            grid.BeginUpdate();
            try { if (action == RefreshRow.FireInitializeRow) foreach (var r in List.ToArray()) grid.FireInitializeRow(r, true); }
            finally { grid.EndUpdate(); }
        }
        public RowEnumerator GetEnumerator() => new RowEnumerator(new List<UltraGridRow>(List));
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class RowEnumerator : IEnumerator
    {
        private readonly List<UltraGridRow> list; private int pos = -1;
        internal RowEnumerator(List<UltraGridRow> list) { this.list = list; }
        public UltraGridRow Current => list[pos];
        object IEnumerator.Current => Current;
        public bool MoveNext() => ++pos < list.Count;
        public void Reset() { pos = -1; }
    }

    public class Selected
    {
        internal Selected(UltraGrid grid) { Rows = new SelectedRowsCollection(grid); }
        public SelectedRowsCollection Rows { get; }
    }

    public class SelectedRowsCollection : IEnumerable
    {
        private readonly UltraGrid grid;
        internal SelectedRowsCollection(UltraGrid grid) { this.grid = grid; }
        private List<UltraGridRow> Current() => grid.SelectedRowList();
        public int Count => Current().Count;
        public UltraGridRow this[int index] => Current()[index];
        public void Add(UltraGridRow row) { grid.SelectRow(row, true); }
        public void AddRange(UltraGridRow[] rows) { foreach (var r in rows) grid.SelectRow(r, true); }
        public void Remove(UltraGridRow row) { grid.SelectRow(row, false); }
        public void Clear() { grid.ClearSelection(); }
        public bool Contains(UltraGridRow row) => Current().Contains(row);
        public UltraGridRow[] All => Current().ToArray();
        public IEnumerator GetEnumerator() => Current().GetEnumerator();
    }
}
