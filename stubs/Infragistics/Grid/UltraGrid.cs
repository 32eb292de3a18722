// Stand-in for the Infragistics grid: UltraGrid shown through a DataGridView in virtual mode; it binds the data source, keeps rows, sort, filters, selection,
// activation and summaries, and raises the grid's events at the user's actions.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinGrid
{
    [DefaultEvent("InitializeLayout")]
    public partial class UltraGrid : Control, ISupportInitialize
    {
        internal readonly GridView view;
        private readonly SummaryFooter footer;
        private object dataSource;
        private string dataMember;
        private IList list;
        private IBindingList bindingList;
        private readonly List<UltraGridRow> viewRows = new List<UltraGridRow>();
        private readonly List<UltraGridColumn> viewColumns = new List<UltraGridColumn>();
        private UltraGridRow templateRow;
        private UltraGridRow activeRow;
        private UltraGridCell activeCell;
        private UltraGridRow editingRow;
        private UltraGridRow initializingRow;
        private int updateCount, cellUpdateDepth;
        private bool initializing, bindPending, rebuilding, layoutDirty;
        internal bool deactivated;   // the code set ActiveRow to Nothing: no row becomes active until one is activated
        private Point dragStart = Point.Empty;
        private bool dragRaised;

        public UltraGrid()
        {
            DisplayLayout = new UltraGridLayout(this);
            Rows = new RowsCollection(this);
            Selected = new Selected(this);
            view = new GridView(this)
            {
                Dock = DockStyle.Fill,
                VirtualMode = true,
                AllowUserToAddRows = false,
                AllowUserToDeleteRows = false,
                AllowUserToResizeRows = false,
                AutoGenerateColumns = false,
                RowHeadersWidth = 22,
                BackgroundColor = SystemColors.Window,
                BorderStyle = BorderStyle.FixedSingle,
                SelectionMode = DataGridViewSelectionMode.FullRowSelect,
                MultiSelect = false,
                StandardTab = true,
            };
            footer = new SummaryFooter(this) { Dock = DockStyle.Bottom, Visible = false };
            Controls.Add(view);
            Controls.Add(footer);
            HookView();
        }

        // ---- public surface ----
        public UltraGridLayout DisplayLayout { get; }
        public RowsCollection Rows { get; }
        public Selected Selected { get; }
        public UpdateMode UpdateMode { get; set; }
        public string Caption { get => Text; set => Text = value; }
        public bool IsInEditMode => view.IsCurrentCellInEditMode;

        public object DataSource
        {
            get => dataSource;
            set { dataSource = value; RequestBind(); }
        }

        public string DataMember
        {
            get => dataMember;
            set { dataMember = value; if (dataSource != null) RequestBind(); }
        }

        public void SetDataBinding(object source, string member) { dataSource = source; dataMember = member; RequestBind(); }

        public UltraGridRow ActiveRow
        {
            get => activeRow;
            set
            {
                if (value == null)
                {
                    CommitEditingRow();
                    activeRow = null; activeCell = null; deactivated = true;
                    using (Quiet()) { try { view.CurrentCell = null; } catch (Exception) { } }
                    view.Invalidate();
                    return;
                }
                int r = viewRows.IndexOf(value);
                if (r < 0) return;
                MoveCurrentTo(r, FirstVisibleColumnIndex(activeCell?.Column));
            }
        }

        public UltraGridCell ActiveCell
        {
            get => activeCell;
            set
            {
                if (value == null) { activeCell = null; return; }
                int r = viewRows.IndexOf(value.Row);
                int c = viewColumns.IndexOf(value.Column);
                if (r < 0 || c < 0) return;
                MoveCurrentTo(r, c);
            }
        }

        public void BeginUpdate() { updateCount++; view.SuspendLayout(); }
        public void EndUpdate() { EndUpdate(true); }
        public void EndUpdate(bool invalidate)
        {
            if (updateCount > 0) updateCount--;
            view.ResumeLayout();
            if (updateCount == 0 && (layoutDirty || invalidate)) RefreshView();
        }

        public UltraGridRow GetRow(ChildRow child)
        {
            var visible = Rows.List.Where(r => !r.IsFilteredOut && !r.Hidden).ToList();
            if (visible.Count == 0) return null;
            return child == ChildRow.First ? visible[0] : visible[visible.Count - 1];
        }

        /// <summary>Commits what the user is editing: the cell into the row, the row into the data source.</summary>
        public void UpdateData()
        {
            if (view.IsCurrentCellInEditMode) view.EndEdit();
            CommitEditingRow();
        }

        public bool PerformAction(UltraGridAction action) => PerformAction(action, false, false);
        /// <summary>
        /// Shift and control are never read in this stub; in Infragistics they stand for the
        /// modifier keys being held, which can widen or toggle the selection that a navigation
        /// action makes.
        /// </summary>
        public bool PerformAction(UltraGridAction action, bool shift, bool control)
        {
            var cur = view.CurrentCell;
            switch (action)
            {
                case UltraGridAction.EnterEditMode:
                    return cur != null && view.BeginEdit(true);
                case UltraGridAction.ExitEditMode:
                    if (!view.IsCurrentCellInEditMode) return false;
                    return view.EndEdit();
                case UltraGridAction.CommitRow:
                    UpdateData(); return true;
                case UltraGridAction.UndoRow:
                    if (editingRow != null) CancelRow(editingRow); return true;
                case UltraGridAction.DeleteRows:
                    return DeleteRows(SelectedRowList().ToArray(), true);
                case UltraGridAction.ToggleCheckbox:
                    if (activeCell != null && activeCell.Value is bool b) { activeCell.Value = !b; return true; }
                    return false;
            }
            if (cur == null) { if (viewRows.Count == 0 || viewColumns.Count == 0) return false; MoveCurrentTo(0, 0); return true; }
            int r = cur.RowIndex, c = cur.ColumnIndex;
            var order = view.Columns.Cast<DataGridViewColumn>().Where(x => x.Visible).OrderBy(x => x.DisplayIndex).Select(x => x.Index).ToList();
            int pos = order.IndexOf(c);
            switch (action)
            {
                case UltraGridAction.AboveCell:
                case UltraGridAction.PrevRow: r--; break;
                case UltraGridAction.BelowCell:
                case UltraGridAction.NextRow: r++; break;
                case UltraGridAction.NextCell:
                case UltraGridAction.NextCellByTab:
                    pos++; if (pos >= order.Count) { pos = 0; r++; }
                    break;
                case UltraGridAction.PrevCell:
                case UltraGridAction.PrevCellByTab:
                    pos--; if (pos < 0) { pos = order.Count - 1; r--; }
                    break;
                case UltraGridAction.FirstRowInBand: r = 0; break;
                case UltraGridAction.LastRowInBand: r = view.RowCount - 1; break;
                case UltraGridAction.ActivateCell: break;
                default: return false;
            }
            if (r < 0 || r >= view.RowCount || pos < 0 || pos >= order.Count) return false;
            if (view.IsCurrentCellInEditMode) view.EndEdit();
            MoveCurrentTo(r, order[pos]);
            return true;
        }

        // ---- events ----
        public event EventHandler<InitializeLayoutEventArgs> InitializeLayout;
        public event EventHandler<InitializeRowEventArgs> InitializeRow;
        public event EventHandler<InitializeTemplateAddRowEventArgs> InitializeTemplateAddRow;
        public event EventHandler<DoubleClickRowEventArgs> DoubleClickRow;
        public event EventHandler<DoubleClickCellEventArgs> DoubleClickCell;
        public event EventHandler<CellEventArgs> ClickCellButton;
        public event EventHandler<CellEventArgs> AfterCellUpdate;
        public event EventHandler<CancelableCellEventArgs> BeforeCellUpdate;
        public event EventHandler<CellEventArgs> CellChange;
        public event EventHandler<CellEventArgs> AfterCellActivate;
        public event EventHandler<CancelableCellEventArgs> BeforeCellActivate;
        public event CancelEventHandler BeforeEnterEditMode;
        public event EventHandler AfterEnterEditMode;
        public event EventHandler AfterExitEditMode;
        public event EventHandler<RowEventArgs> BeforeRowActivate;
        public event EventHandler AfterRowActivate;
        public event EventHandler<CancelableRowEventArgs> BeforeRowUpdate;
        public event EventHandler<RowEventArgs> AfterRowUpdate;
        public event EventHandler<RowEventArgs> AfterRowInsert;
        public event EventHandler<BeforeRowsDeletedEventArgs> BeforeRowsDeleted;
        public event EventHandler AfterRowsDeleted;
        public event EventHandler<BeforeSortChangeEventArgs> BeforeSortChange;
        public event EventHandler<BandEventArgs> AfterSortChange;
        public event EventHandler<AfterColPosChangedEventArgs> AfterColPosChanged;
        public event EventHandler<AfterRowFilterChangedEventArgs> AfterRowFilterChanged;
        public event EventHandler<FilterRowEventArgs> FilterRow;
        public event EventHandler<AfterHeaderCheckStateChangedEventArgs> AfterHeaderCheckStateChanged;
        public event CancelEventHandler SelectionDrag;
        public event EventHandler AfterSelectChange;

        // ---- ISupportInitialize ----
        public void BeginInit() { initializing = true; }
        public void EndInit()
        {
            initializing = false;
            if (bindPending) Bind(); else RefreshView();
        }

        // ---- binding ----
        private void RequestBind()
        {
            if (initializing) { bindPending = true; return; }
            Bind();
        }

        private void Bind()
        {
            bindPending = false;
            CommitEditingRow();
            if (bindingList != null) bindingList.ListChanged -= OnListChanged;
            bindingList = null; list = null;
            activeRow = null; activeCell = null; editingRow = null;
            Rows.List.Clear();

            PropertyDescriptorCollection props = null;
            if (dataSource != null)
            {
                list = ResolveList(dataSource, dataMember);
                props = ItemProperties(list);
            }
            var band = DisplayLayout.FirstBand;
            if (band == null)
            {
                // The stub keeps a single band and binds only to it, whereas Infragistics builds
                // one band for each level of hierarchical data.
                band = new UltraGridBand((list as DataView)?.Table?.TableName is string n && n.Length > 0 ? n : "Band 0", -1);
                DisplayLayout.Bands.AddBand(band);
            }
            if (props != null) MergeColumns(band, props);
            bindingList = list as IBindingList;
            if (bindingList != null) bindingList.ListChanged += OnListChanged;
            if (list != null)
                for (int i = 0; i < list.Count; i++) Rows.List.Add(new UltraGridRow(this, band, i, list[i]));

            rebuilding = true;
            try
            {
                if (dataSource != null) InitializeLayout?.Invoke(this, new InitializeLayoutEventArgs(DisplayLayout));
                foreach (var r in Rows.List.ToArray()) FireInitializeRow(r, false);
                CreateTemplateRow();
            }
            finally { rebuilding = false; }
            SortRows();
            FilterRows();
            RefreshView();
        }

        /// <summary>The list behind a data source: a table's default view, a data set's member table, a list source's list, or the list itself.</summary>
        private static IList ResolveList(object source, string member)
        {
            if (source is DataSet ds)
            {
                if (!string.IsNullOrEmpty(member))
                {
                    // Only the table name before the first dot is used, and any relation path
                    // after it is dropped; Infragistics follows such a path to related child rows.
                    var name = member.Split('.')[0];
                    if (ds.Tables.Contains(name)) return ds.Tables[name].DefaultView;
                }
                return ds.Tables.Count > 0 ? ds.Tables[0].DefaultView : null;
            }
            if (source is DataTable dt) return dt.DefaultView;
            if (source is IListSource ls) return ResolveList(ls.GetList(), member);
            if (source is IList l) return l;
            if (source is IEnumerable e && !(source is string)) { var copy = new ArrayList(); foreach (var o in e) copy.Add(o); return copy; }
            return source == null ? null : new ArrayList { source };
        }

        private static PropertyDescriptorCollection ItemProperties(IList list)
        {
            if (list == null) return null;
            if (list is ITypedList tl) return tl.GetItemProperties(null);
            foreach (var iface in list.GetType().GetInterfaces())
                if (iface.IsGenericType && iface.GetGenericTypeDefinition() == typeof(IList<>))
                {
                    var t = iface.GetGenericArguments()[0];
                    if (t != typeof(object)) return TypeDescriptor.GetProperties(t);
                }
            var indexer = list.GetType().GetProperty("Item", new[] { typeof(int) });
            if (indexer != null && indexer.PropertyType != typeof(object)) return TypeDescriptor.GetProperties(indexer.PropertyType);
            return list.Count > 0 && list[0] != null ? TypeDescriptor.GetProperties(list[0]) : new PropertyDescriptorCollection(null);
        }

        private static void MergeColumns(UltraGridBand band, PropertyDescriptorCollection props)
        {
            var keep = new HashSet<UltraGridColumn>();
            foreach (PropertyDescriptor pd in props)
            {
                // List-typed properties get neither a column nor a child band here, while
                // Infragistics shows them as child bands under each row.
                if (typeof(IList).IsAssignableFrom(pd.PropertyType) && pd.PropertyType != typeof(byte[])) continue;
                var c = band.Columns.Find(pd.Name);
                if (c == null)
                {
                    c = new UltraGridColumn(pd.Name);
                    band.Columns.Attach(c);
                }
                c.Descriptor = pd;
                c.IsUnbound = false;
                keep.Add(c);
            }
            foreach (var c in band.Columns.items.ToArray())
                if (!keep.Contains(c) && !c.IsUnbound) { band.Columns.Detach(c); band.ColumnFilters.Forget(c); }
        }

        private void OnListChanged(object sender, ListChangedEventArgs e)
        {
            if (rebuilding) return;
            switch (e.ListChangedType)
            {
                case ListChangedType.ItemChanged:
                    if (e.NewIndex >= 0 && e.NewIndex < list.Count)
                    {
                        var r = Rows.List.FirstOrDefault(x => SameItem(x.ListObject, list[e.NewIndex]));
                        if (r != null && r != initializingRow)
                        {
                            r.ListIndex = e.NewIndex;
                            FireInitializeRow(r, true);
                            InvalidateRow(r);
                            footer.Invalidate();
                        }
                    }
                    break;
                case ListChangedType.PropertyDescriptorAdded:
                case ListChangedType.PropertyDescriptorChanged:
                case ListChangedType.PropertyDescriptorDeleted:
                    Bind();
                    break;
                case ListChangedType.ItemAdded:
                    if (!TryAppendRow(e.NewIndex)) SyncRows();
                    break;
                default:
                    SyncRows();
                    break;
            }
        }

        /// <summary>An item added at the end of an unsorted list becomes a row without rebuilding the others.</summary>
        private bool TryAppendRow(int index)
        {
            var band = DisplayLayout.FirstBand;
            if (band == null || index != list.Count - 1 || Rows.List.Count != list.Count - 1 || band.SortedColumns.Count > 0 || templateRow != null) return false;
            var item = list[index];
            if (item is DataRowView drv && drv.IsNew) return false;
            var row = new UltraGridRow(this, band, index, item);
            Rows.List.Add(row);
            FireInitializeRow(row, false);
            bool ok = true;
            foreach (var f in band.ColumnFilters.Active()) if (!f.MeetsCriteria(row)) { ok = false; break; }
            row.IsFilteredOut = !ok;
            if ((ok && !row.Hidden) && !(initializing || rebuilding || updateCount > 0) && viewColumns.Count > 0)
            {
                viewRows.Add(row);
                using (Quiet()) view.RowCount = viewRows.Count;
                footer.Invalidate();
            }
            else if (ok && !row.Hidden) layoutDirty = true;
            return true;
        }

        private static bool SameItem(object a, object b)
        {
            if (ReferenceEquals(a, b)) return true;
            if (a is DataRowView da && b is DataRowView db) return da.Row == db.Row;
            return false;
        }

        private static object Identity(object o) => o is DataRowView dv ? dv.Row : o;

        /// <summary>Brings the rows in line with the list after items were added, removed or reset; rows that stay keep their state.</summary>
        internal void SyncRows()
        {
            if (list == null) return;
            var band = DisplayLayout.FirstBand;
            var old = new Dictionary<object, UltraGridRow>();
            foreach (var r in Rows.List) { var id = Identity(r.ListObject); if (id != null && !old.ContainsKey(id)) old[id] = r; }
            var fresh = new List<UltraGridRow>();
            var added = new List<UltraGridRow>();
            for (int i = 0; i < list.Count; i++)
            {
                var item = list[i];
                if (item is DataRowView drv && drv.IsNew && drv.Row.RowState == DataRowState.Detached && templateRow != null && templateRow.ListObject == item) continue;
                var id = Identity(item);
                if (id != null && old.TryGetValue(id, out var r)) { old.Remove(id); r.ListObject = item; r.ListIndex = i; fresh.Add(r); }
                else { r = new UltraGridRow(this, band, i, item); fresh.Add(r); added.Add(r); }
            }
            var kept = new HashSet<UltraGridRow>(fresh);
            var order = Rows.List.Where(kept.Contains).ToList();
            order.AddRange(added);
            Rows.List.Clear();
            Rows.List.AddRange(order);
            if (activeRow != null && !kept.Contains(activeRow)) { activeRow = null; activeCell = null; }
            if (editingRow != null && !kept.Contains(editingRow)) editingRow = null;
            foreach (var r in added) FireInitializeRow(r, false);
            SortRows();
            FilterRows();
            RefreshView();
        }

        internal void FireInitializeRow(UltraGridRow row, bool reInitialize)
        {
            if (InitializeRow == null) return;
            var prev = initializingRow;
            initializingRow = row;
            try { InitializeRow(this, new InitializeRowEventArgs(row, reInitialize)); }
            finally { initializingRow = prev; }
        }

        // ---- template add row ----
        private bool TemplateWanted()
        {
            var band = DisplayLayout.FirstBand;
            if (band == null || bindingList == null || !bindingList.AllowNew) return false;
            var a = band.Resolve(o => o.AllowAddNew);
            if (band.Resolve(o => o.AllowUpdate) == DefaultableBoolean.False) return false;
            return a == AllowAddNew.TemplateOnBottom || a == AllowAddNew.TemplateOnTop || a == AllowAddNew.TemplateOnTopWithTabRepeat || a == AllowAddNew.FixedAddRowOnTop || a == AllowAddNew.FixedAddRowOnBottom;
        }

        private bool TemplateOnTop()
        {
            var a = DisplayLayout.FirstBand.Resolve(o => o.AllowAddNew);
            return a == AllowAddNew.TemplateOnTop || a == AllowAddNew.TemplateOnTopWithTabRepeat || a == AllowAddNew.FixedAddRowOnTop;
        }

        private void CreateTemplateRow()
        {
            templateRow = null;
            if (!TemplateWanted()) return;
            templateRow = new UltraGridRow(this, DisplayLayout.FirstBand, -1, null) { IsTemplateAddRow = true };
            foreach (UltraGridColumn c in DisplayLayout.FirstBand.Columns.items)
                if (c.DefaultCellValue != null) templateRow.unboundValues[c] = c.DefaultCellValue;
            InitializeTemplateAddRow?.Invoke(this, new InitializeTemplateAddRowEventArgs(templateRow));
        }

        /// <summary>The user typed into the add row: a new list item takes its values and becomes a row.</summary>
        private void CommitTemplateRow(UltraGridColumn column, object value)
        {
            var values = new Dictionary<UltraGridColumn, object>(templateRow.unboundValues);
            values[column] = value;
            var stayColumn = activeRow == templateRow && activeCell != null ? activeCell.Column : column;
            object item;
            var original = new Dictionary<UltraGridColumn, object>();
            rebuilding = true;
            try
            {
                item = bindingList.AddNew();
                foreach (var kv in values)
                    if (kv.Key.Descriptor != null)
                    {
                        original[kv.Key] = kv.Key.Descriptor.GetValue(item);
                        kv.Key.Descriptor.SetValue(item, UltraGridRow.ConvertTo(kv.Value, kv.Key.Descriptor.PropertyType, item is DataRowView));
                    }
                if (bindingList is ICancelAddNew can) can.EndNew(bindingList.IndexOf(item));
                (item as IEditableObject)?.EndEdit();
            }
            catch (Exception ex)
            {
                rebuilding = false;
                MessageBox.Show(ex.Message, "Daten", MessageBoxButtons.OK, MessageBoxIcon.Error);
                SyncRows();
                return;
            }
            finally { rebuilding = false; }
            SyncRows();
            var row = Rows.List.FirstOrDefault(r => SameItem(r.ListObject, item));
            CreateTemplateRow();
            RefreshView();
            if (row != null)
            {
                // the new row counts as edited: leaving it raises BeforeRowUpdate and AfterRowUpdate, and OriginalValue
                // answers the values the new item had before the user's input (empty), by which the screens tell a new row
                row.originalValues = original;
                editingRow = row;
                AfterRowInsert?.Invoke(this, new RowEventArgs(row));
                int r = viewRows.IndexOf(row);
                if (r >= 0) MoveCurrentTo(r, viewColumns.IndexOf(stayColumn));
            }
        }

        // ---- sorting and filtering ----
        internal void SortRows()
        {
            var band = DisplayLayout.FirstBand;
            if (band == null) return;
            var sorted = band.SortedColumns.items.Where(c => band.Columns.Contains(c)).ToList();
            if (sorted.Count == 0)
            {
                Rows.List.Sort((a, b) => a.ListIndex.CompareTo(b.ListIndex));
                return;
            }
            var keyed = Rows.List.Select((r, i) => new { r, i }).ToList();
            keyed.Sort((x, y) =>
            {
                foreach (var c in sorted)
                {
                    int cmp = FilterCondition.Compare(SortKey(x.r, c), SortKey(y.r, c));
                    if (cmp != 0) return c.SortIndicator == SortIndicator.Descending ? -cmp : cmp;
                }
                return x.i.CompareTo(y.i);
            });
            Rows.List.Clear();
            Rows.List.AddRange(keyed.Select(k => k.r));
        }

        private static object SortKey(UltraGridRow r, UltraGridColumn c)
        {
            var cell = r.Cells[c];
            return cell.EffectiveValueList != null ? cell.Text : cell.Value;
        }

        internal void FilterRows()
        {
            var band = DisplayLayout.FirstBand;
            if (band == null) return;
            var active = band.ColumnFilters.Active().ToList();
            foreach (var r in Rows.List)
            {
                bool ok = true;
                foreach (var f in active) if (!f.MeetsCriteria(r)) { ok = false; break; }
                if (FilterRow != null && active.Count > 0)
                {
                    var e = new FilterRowEventArgs(r, !ok);
                    FilterRow(this, e);
                    ok = !e.RowFilteredOut;
                }
                r.IsFilteredOut = !ok;
            }
        }

        internal void ReapplySortAndFilters() { if (rebuilding) return; SortRows(); FilterRows(); RefreshView(); }
        internal void ResortAndRefresh() { if (rebuilding) return; SortRows(); RefreshView(); }
        internal void RefilterAndRefresh() { if (rebuilding) return; FilterRows(); RefreshView(); }

        internal void UserSort(UltraGridColumn column, bool addToExisting)
        {
            var band = column.Band;
            if (column.SortIndicator == SortIndicator.Disabled) return;
            var proposed = new SortedColumnsCollection(band);
            if (addToExisting) proposed.items.AddRange(band.SortedColumns.items);
            var next = column.SortIndicator == SortIndicator.Ascending ? SortIndicator.Descending : SortIndicator.Ascending;
            if (!proposed.items.Contains(column)) proposed.items.Add(column);
            var be = new BeforeSortChangeEventArgs(band, proposed);
            BeforeSortChange?.Invoke(this, be);
            if (be.Cancel) return;
            foreach (var c in band.SortedColumns.items) if (!proposed.items.Contains(c)) c.SetSort(SortIndicator.None);
            band.SortedColumns.items.Clear();
            band.SortedColumns.items.AddRange(proposed.items);
            column.SetSort(next);
            SortRows();
            RefreshView();
            AfterSortChange?.Invoke(this, new BandEventArgs(band));
        }

        internal void UserFilter(UltraGridColumn column, FilterCondition condition)
        {
            var f = column.Band.ColumnFilters[column];
            rebuilding = true;
            try
            {
                f.FilterConditions.items.Clear();
                if (condition != null) { condition.Column = column; f.FilterConditions.items.Add(condition); }
            }
            finally { rebuilding = false; }
            FilterRows();
            RefreshView();
            AfterRowFilterChanged?.Invoke(this, new AfterRowFilterChangedEventArgs(column, f, Rows));
        }

        // ---- editing, commits, deletes ----
        internal void AfterCellValueSet(UltraGridCell cell)
        {
            if (cell.Row.originalValues != null && cell.Row != editingRow) editingRow = cell.Row;
            if (cellUpdateDepth > 8) return;
            cellUpdateDepth++;
            try { AfterCellUpdate?.Invoke(this, new CellEventArgs(cell)); }
            finally { cellUpdateDepth--; }
            footer.Invalidate();
            if (UpdateMode == UpdateMode.OnCellChange || UpdateMode == UpdateMode.OnCellChangeOrLostFocus) CommitRow(cell.Row);
        }

        internal bool CommitRow(UltraGridRow row)
        {
            if (row == null || row.originalValues == null) return true;
            var e = new CancelableRowEventArgs(row);
            BeforeRowUpdate?.Invoke(this, e);
            if (e.Cancel) return false;
            if (editingRow == row) editingRow = null;
            try
            {
                (row.ListObject as IEditableObject)?.EndEdit();
            }
            catch (Exception ex)
            {
                // The stub shows the message box itself; Infragistics first raises the grid's
                // Error event for a failed row update, which lets a handler suppress or replace
                // the message.
                MessageBox.Show(ex.Message, "Daten", MessageBoxButtons.OK, MessageBoxIcon.Error);
                CancelRow(row);
                return false;
            }
            AfterRowUpdate?.Invoke(this, new RowEventArgs(row));
            // OriginalValue answers the values from before the edit until AfterRowUpdate has run
            row.originalValues = null;
            if (editingRow == row) editingRow = null;
            InvalidateRow(row);
            footer.Invalidate();
            return true;
        }

        internal void CancelRow(UltraGridRow row)
        {
            if (row.originalValues == null) return;
            row.originalValues = null;
            if (editingRow == row) editingRow = null;
            (row.ListObject as IEditableObject)?.CancelEdit();
            InvalidateRow(row);
        }

        private void CommitEditingRow() { if (editingRow != null) CommitRow(editingRow); }

        internal bool DeleteRows(UltraGridRow[] rows, bool prompt)
        {
            rows = rows.Where(r => r != null && !r.IsTemplateAddRow).ToArray();
            if (rows.Length == 0) return false;
            var e = new BeforeRowsDeletedEventArgs(rows, prompt);
            BeforeRowsDeleted?.Invoke(this, e);
            if (e.Cancel) return false;
            if (e.DisplayPromptMsg)
            {
                var msg = rows.Length == 1 ? "Soll die ausgewählte Zeile gelöscht werden?" : "Sollen die " + rows.Length + " ausgewählten Zeilen gelöscht werden?";
                if (MessageBox.Show(msg, "Löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.Yes) return false;
            }
            rebuilding = true;
            try
            {
                foreach (var r in rows)
                {
                    if (r.originalValues != null) { r.originalValues = null; (r.ListObject as IEditableObject)?.CancelEdit(); }
                    if (r.ListObject is DataRowView dv) dv.Delete();
                    else if (list != null && r.ListObject != null) { int i = list.IndexOf(r.ListObject); if (i >= 0) list.RemoveAt(i); }
                    else Rows.List.Remove(r);
                }
            }
            finally { rebuilding = false; }
            if (editingRow != null && rows.Contains(editingRow)) editingRow = null;
            SyncRows();
            AfterRowsDeleted?.Invoke(this, EventArgs.Empty);
            return true;
        }

        // ---- selection ----
        internal List<UltraGridRow> SelectedRowList()
        {
            var result = new List<UltraGridRow>();
            foreach (DataGridViewRow r in view.SelectedRows)
                if (r.Index >= 0 && r.Index < viewRows.Count && !viewRows[r.Index].IsTemplateAddRow) result.Add(viewRows[r.Index]);
            result.Sort((a, b) => viewRows.IndexOf(a).CompareTo(viewRows.IndexOf(b)));
            return result;
        }

        internal bool IsRowSelected(UltraGridRow row)
        {
            int i = viewRows.IndexOf(row);
            return i >= 0 && view.Rows[i].Selected;
        }

        internal void SelectRow(UltraGridRow row, bool select)
        {
            int i = viewRows.IndexOf(row);
            if (i < 0) return;
            if (select && !view.MultiSelect) view.ClearSelection();
            view.Rows[i].Selected = select;
        }

        internal void ClearSelection() { view.ClearSelection(); }
    }
}
