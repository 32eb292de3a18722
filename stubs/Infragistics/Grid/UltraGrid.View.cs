// Stand-in for the Infragistics grid: the DataGridView side of UltraGrid (columns, cell values, appearances, user actions turned into the grid's events, the summary footer and the filter menu).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;

namespace Infragistics.Win.UltraWinGrid
{
    public partial class UltraGrid
    {
        private int quiet, cellMove;
        private bool refreshPending;
        private Point editCell = new Point(-1, -1);
        private bool cellActivationCancelled, colPosPending;
        private UltraGridColumn pendingPosColumn;
        private UltraGridRow buttonRow;

        private sealed class QuietScope : IDisposable
        {
            private readonly UltraGrid g; public QuietScope(UltraGrid g) { this.g = g; g.quiet++; }
            public void Dispose() { g.quiet--; }
        }
        internal IDisposable Quiet() => new QuietScope(this);

        private void HookView()
        {
            view.CellValueNeeded += View_CellValueNeeded;
            view.CellValuePushed += View_CellValuePushed;
            view.CellFormatting += View_CellFormatting;
            view.CurrentCellChanged += View_CurrentCellChanged;
            view.CellBeginEdit += View_CellBeginEdit;
            view.CellEndEdit += View_CellEndEdit;
            view.CurrentCellDirtyStateChanged += View_CurrentCellDirtyStateChanged;
            view.CellDoubleClick += View_CellDoubleClick;
            view.RowHeaderMouseDoubleClick += (s, e) => { if (e.RowIndex >= 0 && e.RowIndex < viewRows.Count && !viewRows[e.RowIndex].IsTemplateAddRow) DoubleClickRow?.Invoke(this, new DoubleClickRowEventArgs(viewRows[e.RowIndex])); };
            view.CellContentClick += View_CellContentClick;
            view.CellMouseClick += View_CellMouseClick;
            view.ColumnHeaderMouseClick += View_ColumnHeaderMouseClick;
            view.ColumnDisplayIndexChanged += View_ColumnDisplayIndexChanged;
            view.ColumnWidthChanged += View_ColumnWidthChanged;
            view.Scroll += (s, e) => footer.Invalidate();
            view.DataError += (s, e) => { e.ThrowException = false; };
            view.CellToolTipTextNeeded += View_CellToolTipTextNeeded;
            view.SelectionChanged += (s, e) => { if (quiet == 0) AfterSelectChange?.Invoke(this, EventArgs.Empty); };
            view.Leave += (s, e) => { if (UpdateMode != UpdateMode.OnUpdate && UpdateMode != UpdateMode.OnRowChange && UpdateMode != UpdateMode.OnCellChange) UpdateData(); };

            view.Click += (s, e) => OnClick(e);
            view.DoubleClick += (s, e) => OnDoubleClick(e);
            view.MouseClick += (s, e) => OnMouseClick(e);
            view.MouseDoubleClick += (s, e) => OnMouseDoubleClick(e);
            view.MouseDown += View_MouseDown;
            view.MouseUp += (s, e) => { dragStart = Point.Empty; OnMouseUp(e); };
            view.MouseMove += View_MouseMove;
            view.MouseEnter += (s, e) => OnMouseEnter(e);
            view.MouseLeave += (s, e) => OnMouseLeave(e);
            view.KeyDown += View_KeyDown;
            view.KeyUp += (s, e) => OnKeyUp(e);
            view.KeyPress += (s, e) => OnKeyPress(e);
            view.DragEnter += (s, e) => OnDragEnter(e);
            view.DragOver += (s, e) => OnDragOver(e);
            view.DragDrop += (s, e) => OnDragDrop(e);
            view.DragLeave += (s, e) => OnDragLeave(e);
            view.GiveFeedback += (s, e) => OnGiveFeedback(e);
            view.QueryContinueDrag += (s, e) => OnQueryContinueDrag(e);
            view.GotFocus += (s, e) => OnGotFocus(e);
            view.LostFocus += (s, e) => OnLostFocus(e);
            GotFocus += (s, e) => { if (!view.Focused) view.Focus(); };
        }

        public override bool AllowDrop { get => base.AllowDrop; set { base.AllowDrop = value; view.AllowDrop = value; } }
        public override ContextMenuStrip ContextMenuStrip { get => base.ContextMenuStrip; set { base.ContextMenuStrip = value; view.ContextMenuStrip = value; } }
        public override ContextMenu ContextMenu { get => base.ContextMenu; set { base.ContextMenu = value; view.ContextMenu = value; } }
        protected override Size DefaultSize => new Size(300, 200);

        internal void LayoutChanged()
        {
            if (initializing || rebuilding || updateCount > 0) { layoutDirty = true; return; }
            RefreshView();
        }

        internal void InvalidateRow(UltraGridRow row)
        {
            if (rebuilding || updateCount > 0 || initializing) return;
            int i = viewRows.IndexOf(row);
            if (i >= 0 && i < view.RowCount) view.InvalidateRow(i);
        }

        private bool Editable(UltraGridBand band) => band != null && band.Resolve(o => o.AllowUpdate) != DefaultableBoolean.False;

        private bool FilterAllowed(UltraGridColumn c)
        {
            if (c.AllowRowFiltering != DefaultableBoolean.Default) return c.AllowRowFiltering == DefaultableBoolean.True;
            return c.Band.Resolve(o => o.AllowRowFiltering) == DefaultableBoolean.True;
        }

        private static bool IsBool(Type t) => (Nullable.GetUnderlyingType(t) ?? t) == typeof(bool);
        private static bool IsImage(Type t) => typeof(Image).IsAssignableFrom(t);
        private static bool IsNumeric(Type t)
        {
            t = Nullable.GetUnderlyingType(t) ?? t;
            return t == typeof(int) || t == typeof(long) || t == typeof(short) || t == typeof(decimal) || t == typeof(double) || t == typeof(float) || t == typeof(byte);
        }

        /// <summary>Builds the shown columns and rows again from the layout, the rows, the sort and the filters.</summary>
        internal void RefreshView()
        {
            if (initializing || rebuilding || updateCount > 0) { layoutDirty = true; return; }
            if (cellMove > 0 && IsHandleCreated)
            {
                // DataGridView is still moving its current cell: the view is rebuilt once the move has ended
                layoutDirty = true;
                if (!refreshPending) { refreshPending = true; BeginInvoke(() => { refreshPending = false; RefreshView(); }); }
                return;
            }
            layoutDirty = false;
            // Only the first band is shown, as a flat list of its rows, while Infragistics can
            // also show child bands under their parent rows.
            var band = DisplayLayout.FirstBand;
            var keepActive = activeRow;
            var keepCol = activeCell?.Column;
            var keepSelected = SelectedRowList();
            using (Quiet())
            {
                if (view.IsCurrentCellInEditMode) view.CancelEdit();
                try { view.CurrentCell = null; } catch (Exception) { }
                ApplyOverride(band);
                BuildColumns(band);
                viewRows.Clear();
                if (band != null)
                {
                    bool hideFiltered = band.Resolve(o => o.RowFilterAction) != RowFilterAction.AppearancesOnly && band.Resolve(o => o.RowFilterAction) != RowFilterAction.DisableFilteredOutRows;
                    foreach (var r in Rows.List) if (!r.Hidden && !(hideFiltered && r.IsFilteredOut)) viewRows.Add(r);
                    if (templateRow != null && viewColumns.Count > 0) { if (TemplateOnTop()) viewRows.Insert(0, templateRow); else viewRows.Add(templateRow); }
                }
                view.RowCount = 0;
                view.RowCount = viewColumns.Count == 0 ? 0 : viewRows.Count;
                foreach (var r in keepSelected) { int i = viewRows.IndexOf(r); if (i >= 0) view.Rows[i].Selected = true; }
                if (keepActive != null && viewRows.Contains(keepActive) && viewColumns.Count > 0)
                {
                    int c = FirstVisibleColumnIndex(keepCol);
                    try { view.CurrentCell = view[c, viewRows.IndexOf(keepActive)]; } catch (Exception) { }
                    if (!keepSelected.Contains(keepActive) && view.CurrentCell != null) view.Rows[view.CurrentCell.RowIndex].Selected = view.SelectionMode == DataGridViewSelectionMode.FullRowSelect;
                }
                else if (keepActive != null) { activeRow = null; activeCell = null; }
                else view.ClearSelection();
                if (activeRow == null && view.CurrentCell != null) { try { view.CurrentCell = null; } catch (Exception) { } }
            }
            footer.UpdateVisibility();
            footer.Invalidate();
            view.Invalidate();
        }

        private void ApplyOverride(UltraGridBand band)
        {
            var lo = DisplayLayout.Override;
            bool editable = Editable(band);
            var click = band?.Resolve(o => o.CellClickAction) ?? CellClickAction.Default;
            var selRow = band?.Resolve(o => o.SelectTypeRow) ?? SelectType.Default;
            bool rowSelectOnly = !editable || click == CellClickAction.RowSelect || click == CellClickAction.SelectRow || click == CellClickAction.ActivateOnly;
            view.ReadOnly = !editable;
            view.SelectionMode = rowSelectOnly ? DataGridViewSelectionMode.FullRowSelect : DataGridViewSelectionMode.RowHeaderSelect;
            view.EditMode = rowSelectOnly ? DataGridViewEditMode.EditProgrammatically
                : (click == CellClickAction.CellSelect ? DataGridViewEditMode.EditOnKeystrokeOrF2 : DataGridViewEditMode.EditOnEnter);
            view.MultiSelect = selRow == SelectType.Extended || selRow == SelectType.ExtendedAutoDrag;
            view.RowHeadersVisible = (band?.Resolve(o => o.RowSelectors) ?? DefaultableBoolean.Default) != DefaultableBoolean.False;
            view.AllowUserToOrderColumns = (band?.Resolve(o => o.AllowColMoving) ?? AllowColMoving.Default) != AllowColMoving.NotAllowed;
            view.AllowUserToResizeColumns = (band?.Resolve(o => o.AllowColSizing) ?? AllowColSizing.Default) != AllowColSizing.None;
            var rs = band?.Resolve(o => o.RowSizing) ?? RowSizing.Default;
            // Synchronized sizing lets the user resize all rows together in Infragistics, but in
            // this stub it leaves the rows fixed.
            view.AllowUserToResizeRows = rs == RowSizing.Free || rs == RowSizing.AutoFree;
            view.ColumnHeadersVisible = band == null || band.ColHeadersVisible;
            view.EnableHeadersVisualStyles = false;
            var hs = view.ColumnHeadersDefaultCellStyle;
            var ha = band?.ResolveApp("Header");
            hs.BackColor = SystemColors.Control; hs.ForeColor = SystemColors.ControlText;
            Apps.Apply(ha, hs, false);
            var rowApp = band?.ResolveApp("Row");
            view.BackgroundColor = SystemColors.Window;
            var la = DisplayLayout.Appearance;
            if (Apps.Back(la) is Color lb && !lb.IsEmpty) view.BackgroundColor = lb;
            var ds = view.DefaultCellStyle;
            ds.BackColor = SystemColors.Window; ds.ForeColor = SystemColors.WindowText;
            Apps.Apply(rowApp, ds, false);
            var sel = band?.ResolveApp("SelectedRow");
            ds.SelectionBackColor = SystemColors.Highlight; ds.SelectionForeColor = SystemColors.HighlightText;
            if (Apps.Back(sel) is Color sb && !sb.IsEmpty) ds.SelectionBackColor = sb;
            if (Apps.Fore(sel) is Color sf && !sf.IsEmpty) ds.SelectionForeColor = sf;
        }

        private void BuildColumns(UltraGridBand band)
        {
            var wanted = band == null ? new List<UltraGridColumn>() : band.OrderedColumns(false);
            bool same = wanted.Count == viewColumns.Count && wanted.Zip(viewColumns, (a, b) => a == b).All(x => x) && view.Columns.Count == wanted.Count;
            if (same)
                for (int i = 0; i < wanted.Count; i++)
                    if (view.Columns[i].GetType() != ColumnKind(wanted[i])) { same = false; break; }
            if (!same)
            {
                view.Columns.Clear();
                viewColumns.Clear();
                foreach (var c in wanted)
                {
                    var dc = (DataGridViewColumn)Activator.CreateInstance(ColumnKind(c));
                    dc.Tag = c;
                    dc.SortMode = DataGridViewColumnSortMode.Programmatic;
                    if (dc is DataGridViewImageColumn ic) { ic.ImageLayout = DataGridViewImageCellLayout.Zoom; ic.DefaultCellStyle.NullValue = null; }
                    if (dc is DataGridViewButtonColumn) dc.DefaultCellStyle.NullValue = "";
                    view.Columns.Add(dc);
                    viewColumns.Add(c);
                }
            }
            bool editable = Editable(band);
            var fit = DisplayLayout.AutoFitStyle;
            for (int i = 0; i < viewColumns.Count; i++)
            {
                var c = viewColumns[i];
                var dc = view.Columns[i];
                dc.HeaderText = c.Header.Caption;
                dc.Width = Math.Max(c.Width, 5);
                if (c.MinWidth > 0) dc.MinimumWidth = Math.Min(c.MinWidth, 1000);
                dc.DisplayIndex = i;
                dc.ToolTipText = c.Header.ToolTipText ?? "";
                dc.ReadOnly = !editable;
                dc.Resizable = view.AllowUserToResizeColumns ? DataGridViewTriState.True : DataGridViewTriState.False;
                dc.HeaderCell.SortGlyphDirection = c.SortIndicator == SortIndicator.Ascending ? SortOrder.Ascending : c.SortIndicator == SortIndicator.Descending ? SortOrder.Descending : SortOrder.None;
                bool filtered = band.ColumnFilters.Active().Any(f => f.Column == c);
                // A filtered column is marked here only by blue header text, while Infragistics
                // marks it with its filter icon in the header.
                dc.HeaderCell.Style.ForeColor = filtered ? Color.Blue : Color.Empty;
                var cs = dc.DefaultCellStyle;
                cs.Alignment = IsNumeric(c.DataType) && c.ValueList == null ? DataGridViewContentAlignment.MiddleRight : (IsBool(c.DataType) || IsImage(c.DataType) ? DataGridViewContentAlignment.MiddleCenter : DataGridViewContentAlignment.MiddleLeft);
                cs.WrapMode = c.CellMultiLine == DefaultableBoolean.True ? DataGridViewTriState.True : DataGridViewTriState.False;
                dc.AutoSizeMode = fit == AutoFitStyle.ResizeAllColumns || (fit == AutoFitStyle.ExtendLastColumn && i == viewColumns.Count - 1) ? DataGridViewAutoSizeColumnMode.Fill : DataGridViewAutoSizeColumnMode.NotSet;
            }
        }

        private static Type ColumnKind(UltraGridColumn c)
        {
            if (c.Style == ColumnStyle.Button) return typeof(DataGridViewButtonColumn);
            if (c.ValueList == null && (IsBool(c.DataType) || c.Style == ColumnStyle.CheckBox)) return typeof(DataGridViewCheckBoxColumn);
            if (IsImage(c.DataType) || c.Style == ColumnStyle.Image) return typeof(DataGridViewImageColumn);
            if (EditorButtonCell.Buttons(c.EditorComponent).Count > 0) return typeof(EditorButtonColumn);
            return typeof(DataGridViewTextBoxColumn);
        }

        internal int FirstVisibleColumnIndex(UltraGridColumn preferred)
        {
            int i = preferred == null ? -1 : viewColumns.IndexOf(preferred);
            return i >= 0 ? i : 0;
        }

        private void MoveCurrentTo(int row, int col)
        {
            if (row < 0 || row >= view.RowCount || col < 0 || col >= view.ColumnCount) return;
            try { view.CurrentCell = view[col, row]; } catch (InvalidOperationException) { }
            var cur = view.CurrentCell;
            if (cur != null && cur.RowIndex == row && (activeRow != viewRows[row] || activeCell?.Column != viewColumns[col])) View_CurrentCellChanged(view, EventArgs.Empty);
        }

        private UltraGridCell CellAt(int r, int c) =>
            r >= 0 && r < viewRows.Count && c >= 0 && c < viewColumns.Count ? viewRows[r].Cells[viewColumns[c]] : null;

        internal bool IsEditing(UltraGridCell cell) =>
            view.IsCurrentCellInEditMode && editCell.Y >= 0 && editCell.Y < viewRows.Count && editCell.X < viewColumns.Count
            && viewRows[editCell.Y] == cell.Row && viewColumns[editCell.X] == cell.Column;

        internal string EditingText => view.EditingControl?.Text;

        // ---- values ----
        private void View_CellValueNeeded(object sender, DataGridViewCellValueEventArgs e)
        {
            var cell = CellAt(e.RowIndex, e.ColumnIndex);
            if (cell == null) return;
            var kind = view.Columns[e.ColumnIndex];
            var v = cell.Value;
            if (cell.Hidden) { e.Value = kind is DataGridViewCheckBoxColumn ? false : null; return; }
            if (kind is DataGridViewCheckBoxColumn) { e.Value = v is bool b ? b : (v == null || v is DBNull ? false : (object)Convert.ToBoolean(v, CultureInfo.CurrentCulture)); return; }
            if (kind is DataGridViewImageColumn)
            {
                if (v is Image) e.Value = v;
                else if (v is byte[] bytes && bytes.Length > 0) { try { e.Value = Image.FromStream(new MemoryStream(bytes)); } catch (ArgumentException) { e.Value = null; } }
                else e.Value = null;
                return;
            }
            if (e.RowIndex == editCell.Y && e.ColumnIndex == editCell.X && cell.EffectiveValueList == null)
            {
                e.Value = v == null || v is DBNull ? "" : (v is DateTime d && d.TimeOfDay == TimeSpan.Zero ? d.ToString("d", CultureInfo.CurrentCulture) : Convert.ToString(v, CultureInfo.CurrentCulture));
                return;
            }
            e.Value = cell.FormatText(v);   // not Text: entering edit mode, Mono asks this with the last edit's text still in its editor
        }

        private void View_CellValuePushed(object sender, DataGridViewCellValueEventArgs e)
        {
            if (quiet > 0 || rebuilding) return;   // a view rebuilt by the grid itself pushes no user input
            var cell = CellAt(e.RowIndex, e.ColumnIndex);
            if (cell == null) return;
            object value = e.Value;
            var vl = cell.EffectiveValueList;
            if (vl != null && value is string text) value = ValueLists.DataValueFor(vl, text);
            var type = cell.Column.DataType;
            try
            {
                if (!(view.Columns[e.ColumnIndex] is DataGridViewCheckBoxColumn) || IsBool(type))
                    value = UltraGridRow.ConvertTo(value, type, cell.Row.ListObject is System.Data.DataRowView);
            }
            catch (Exception ex) when (ex is FormatException || ex is InvalidCastException || ex is OverflowException)
            {
                // Input that does not convert brings up a message box here and is dropped, where
                // Infragistics raises its CellDataError event for such input.
                MessageBox.Show("Der eingegebene Wert passt nicht zur Spalte \"" + cell.Column.Header.Caption + "\": " + e.Value, "Ungültiger Wert", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return;
            }
            var before = new CancelableCellEventArgs(cell);
            BeforeCellUpdate?.Invoke(this, before);
            if (before.Cancel) return;
            if (cell.Row.IsTemplateAddRow)
            {
                // the view pushes back the shown value of a cell the user left unchanged: only a change makes a row
                if (!SameValue(cell.Row.GetValue(cell.Column), value, type)) BeginInvokeSafe(() => CommitTemplateRow(cell.Column, value));
                return;
            }
            SetCellValue(cell, value, true);
        }

        private static bool SameValue(object old, object value, Type type)
        {
            try { old = UltraGridRow.ConvertTo(old, type, false); }
            catch (Exception ex) when (ex is FormatException || ex is InvalidCastException || ex is OverflowException) { return false; }
            bool empty(object v) => v == null || v is DBNull || (v is string s && s.Length == 0);
            return empty(old) ? empty(value) : Equals(old, value);
        }

        internal void SetCellValue(UltraGridCell cell, object value, bool user)
        {
            var row = cell.Row;
            var old = row.GetValue(cell.Column);
            if (Equals(old, value) || (old is DBNull && value == null)) return;
            // what the handler of an editor button in the row sets there is the user's input: the add row becomes a row
            user |= row == buttonRow;
            if (row.IsTemplateAddRow && user) { CommitTemplateRow(cell.Column, value); return; }
            // a value that code gives the add row (its default, e.g. in InitializeTemplateAddRow) is no cell update
            if (row.IsTemplateAddRow && !user) { row.SetValue(cell.Column, value); return; }
            try
            {
                if (user || row.originalValues != null || cell.Column.Descriptor == null || row.IsTemplateAddRow) row.SetValue(cell.Column, value);
                else
                {
                    var converted = UltraGridRow.ConvertTo(value, cell.Column.Descriptor.PropertyType, row.ListObject is System.Data.DataRowView);
                    var prev = initializingRow;
                    initializingRow = row;
                    try { cell.Column.Descriptor.SetValue(row.ListObject, converted); }
                    finally { initializingRow = prev; }
                    InvalidateRow(row);
                }
            }
            catch (Exception ex) when (user)
            {
                MessageBox.Show(ex.Message, "Daten", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return;
            }
            if (row.originalValues != null) editingRow = row;
            AfterCellValueSet(cell);
        }

        private void BeginInvokeSafe(Action a)
        {
            if (IsHandleCreated) BeginInvoke(a); else a();
        }

        private void View_CellFormatting(object sender, DataGridViewCellFormattingEventArgs e)
        {
            var cell = CellAt(e.RowIndex, e.ColumnIndex);
            if (cell == null) return;
            var band = cell.Column.Band;
            var st = e.CellStyle;
            if (cell.Row.IsTemplateAddRow) Apps.Apply(band.ResolveApp("TemplateAddRow"), st, false);
            Apps.Apply(band.ResolveApp("Cell"), st, false);
            Apps.Apply(cell.Column.PeekCellAppearance, st, true);
            Apps.Apply(cell.Row.PeekAppearance, st, true);
            Apps.Apply(cell.PeekAppearance, st, true);
            if (cell.Activation == Activation.Disabled) st.ForeColor = SystemColors.GrayText;
            if (cell.Row.IsFilteredOut) st.ForeColor = SystemColors.GrayText;
        }

        private void View_CellToolTipTextNeeded(object sender, DataGridViewCellToolTipTextNeededEventArgs e)
        {
            var cell = CellAt(e.RowIndex, e.ColumnIndex);
            if (cell != null && !string.IsNullOrEmpty(cell.ToolTipText)) e.ToolTipText = cell.ToolTipText;
        }

        // ---- activation and editing ----
        private void View_CurrentCellChanged(object sender, EventArgs e)
        {
            if (quiet > 0) return;
            var cur = view.CurrentCell;
            var newRow = cur == null || cur.RowIndex >= viewRows.Count ? null : viewRows[cur.RowIndex];
            var newCell = cur == null ? null : CellAt(cur.RowIndex, cur.ColumnIndex);
            if (newRow != activeRow)
            {
                if (editingRow != null && editingRow != newRow)
                {
                    cellMove++;
                    try { CommitRow(editingRow); }
                    finally { cellMove--; }
                }
                if (newRow != null) BeforeRowActivate?.Invoke(this, new RowEventArgs(newRow));
                activeRow = newRow;
                if (newRow != null) deactivated = false;
                if (newRow != null) AfterRowActivate?.Invoke(this, EventArgs.Empty);
            }
            if (newCell != activeCell)
            {
                activeCell = newCell;
                cellActivationCancelled = false;
                if (newCell != null)
                {
                    var be = new CancelableCellEventArgs(newCell);
                    BeforeCellActivate?.Invoke(this, be);
                    cellActivationCancelled = be.Cancel;
                    if (!be.Cancel) AfterCellActivate?.Invoke(this, new CellEventArgs(newCell));
                }
            }
        }

        private void View_CellBeginEdit(object sender, DataGridViewCellCancelEventArgs e)
        {
            var cell = CellAt(e.RowIndex, e.ColumnIndex);
            if (cell == null || cellActivationCancelled || cell.Activation != Activation.AllowEdit || !Editable(cell.Column.Band) || cell.Hidden)
            { e.Cancel = true; return; }
            var ce = new CancelEventArgs();
            BeforeEnterEditMode?.Invoke(this, ce);
            if (ce.Cancel) { e.Cancel = true; return; }
            editCell = new Point(e.ColumnIndex, e.RowIndex);
            view.InvalidateCell(e.ColumnIndex, e.RowIndex);
            AfterEnterEditMode?.Invoke(this, EventArgs.Empty);
        }

        private void View_CellEndEdit(object sender, DataGridViewCellEventArgs e)
        {
            editCell = new Point(-1, -1);
            AfterExitEditMode?.Invoke(this, EventArgs.Empty);
        }

        private void View_CurrentCellDirtyStateChanged(object sender, EventArgs e)
        {
            if (!view.IsCurrentCellDirty || quiet > 0) return;
            if (view.CurrentCell is DataGridViewCheckBoxCell) view.CommitEdit(DataGridViewDataErrorContexts.Commit);
            if (activeCell != null) CellChange?.Invoke(this, new CellEventArgs(activeCell));
        }

        private void View_CellDoubleClick(object sender, DataGridViewCellEventArgs e)
        {
            if (e.RowIndex < 0 || e.RowIndex >= viewRows.Count) return;
            var row = viewRows[e.RowIndex];
            if (row.IsTemplateAddRow) return;
            var cell = CellAt(e.RowIndex, e.ColumnIndex);
            if (cell != null) DoubleClickCell?.Invoke(this, new DoubleClickCellEventArgs(cell));
            DoubleClickRow?.Invoke(this, new DoubleClickRowEventArgs(row));
        }

        private void View_CellContentClick(object sender, DataGridViewCellEventArgs e)
        {
            var cell = CellAt(e.RowIndex, e.ColumnIndex);
            if (cell != null && (cell.Column.Style == ColumnStyle.Button || cell.Column.Style == ColumnStyle.EditButton))
                ClickCellButton?.Invoke(this, new CellEventArgs(cell));
        }

        /// <summary>A click on a button of the column's editor raises the editor's EditorButtonClick with the active row's cell as
        /// context, once the click has made the row the active one (the add row a row, if it was typed into); a cell being
        /// edited then shows what the handler set.</summary>
        private void View_CellMouseClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            var cell = CellAt(e.RowIndex, e.ColumnIndex);
            var b = cell == null || e.Button != MouseButtons.Left || !(view.Columns[e.ColumnIndex] is EditorButtonColumn) ? null
                : EditorButtonCell.ButtonAt(cell.Column.EditorComponent, view.Columns[e.ColumnIndex].Width - e.X, view.Rows.SharedRow(e.RowIndex).Height);
            if (b == null || !b.Enabled) return;
            BeginInvokeSafe(() =>
            {
                if (activeRow == null) return;
                buttonRow = activeRow;
                try { ((EditorControlBase)cell.Column.EditorComponent).PerformEditorButtonClick(b, activeRow.Cells[cell.Column]); }
                finally { buttonRow = null; }
                view.RefreshEdit();
            });
        }

        private void View_KeyDown(object sender, KeyEventArgs e)
        {
            OnKeyDown(e);
            if (e.Handled) return;
            if (e.KeyCode == Keys.Delete && !view.IsCurrentCellInEditMode)
            {
                var band = DisplayLayout.FirstBand;
                if (band != null && band.Resolve(o => o.AllowDelete) != DefaultableBoolean.False && Editable(band))
                {
                    var rows = SelectedRowList();
                    if (rows.Count == 0 && activeRow != null) rows.Add(activeRow);
                    DeleteRows(rows.ToArray(), true);
                    e.Handled = true;
                }
            }
        }

        /// <summary>Enter outside edit mode goes to the grid's KeyDown handlers and does not move the row.</summary>
        internal bool HandleEnter(Keys keyData)
        {
            if (view.IsCurrentCellInEditMode) return false;
            OnKeyDown(new KeyEventArgs(keyData));
            return true;
        }

        private void View_MouseDown(object sender, MouseEventArgs e)
        {
            dragStart = e.Button == MouseButtons.Left ? e.Location : Point.Empty;
            dragRaised = false;
            if (e.Button == MouseButtons.Right)
            {
                var hit = view.HitTest(e.X, e.Y);
                if (hit.Type == DataGridViewHitTestType.Cell && hit.RowIndex >= 0 && !view.Rows[hit.RowIndex].Selected && !view.IsCurrentCellInEditMode)
                    MoveCurrentTo(hit.RowIndex, hit.ColumnIndex);
            }
            OnMouseDown(e);
        }

        private void View_MouseMove(object sender, MouseEventArgs e)
        {
            OnMouseMove(e);
            if (dragStart.IsEmpty || dragRaised || e.Button != MouseButtons.Left || view.IsCurrentCellInEditMode) return;
            var ds = SystemInformation.DragSize;
            if (Math.Abs(e.X - dragStart.X) < ds.Width && Math.Abs(e.Y - dragStart.Y) < ds.Height) return;
            var hit = view.HitTest(dragStart.X, dragStart.Y);
            if (hit.RowIndex < 0 || !view.Rows[hit.RowIndex].Selected) return;
            dragRaised = true;
            SelectionDrag?.Invoke(this, new CancelEventArgs());
        }

        // ---- header: sorting, filtering, moving and sizing ----
        private void View_ColumnHeaderMouseClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            if (e.ColumnIndex < 0 || e.ColumnIndex >= viewColumns.Count) return;
            var col = viewColumns[e.ColumnIndex];
            if (e.Button == MouseButtons.Right)
            {
                // This stub opens the filter list with a right click on the header, while
                // Infragistics opens it from a filter icon in the header.
                if (FilterAllowed(col)) ShowFilterMenu(col, view.PointToClient(Cursor.Position));
                return;
            }
            if (e.Button != MouseButtons.Left) return;
            var action = col.Band.Resolve(o => o.HeaderClickAction);
            if (action == HeaderClickAction.SortSingle) UserSort(col, false);
            else if (action == HeaderClickAction.SortMulti) UserSort(col, (ModifierKeys & Keys.Control) != 0);
        }

        private void View_ColumnDisplayIndexChanged(object sender, DataGridViewColumnEventArgs e)
        {
            if (quiet > 0) return;
            var shown = view.Columns.Cast<DataGridViewColumn>().OrderBy(c => c.DisplayIndex).Select(c => (UltraGridColumn)c.Tag).ToList();
            var positions = shown.Select(c => c.Header.VisiblePosition).OrderBy(p => p).ToList();
            using (Quiet())
            {
                rebuilding = true;
                try { for (int i = 0; i < shown.Count; i++) shown[i].Header.VisiblePosition = positions[i]; }
                finally { rebuilding = false; }
            }
            pendingPosColumn = (UltraGridColumn)e.Column.Tag;
            if (colPosPending) return;
            colPosPending = true;
            BeginInvokeSafe(() =>
            {
                colPosPending = false;
                var c = pendingPosColumn;
                viewColumns.Sort((a, b) => a.Header.VisiblePosition.CompareTo(b.Header.VisiblePosition));
                RefreshView();
                AfterColPosChanged?.Invoke(this, new AfterColPosChangedEventArgs(PosChanged.Moved, new[] { c.Header }));
            });
        }

        private void View_ColumnWidthChanged(object sender, DataGridViewColumnEventArgs e)
        {
            footer.Invalidate();
            if (quiet > 0) return;
            var c = (UltraGridColumn)e.Column.Tag;
            if (c == null) return;
            using (Quiet())
            {
                rebuilding = true;
                try { c.Width = e.Column.Width; } finally { rebuilding = false; }
            }
            AfterColPosChanged?.Invoke(this, new AfterColPosChangedEventArgs(PosChanged.Sized, new[] { c.Header }));
        }

        internal void RaiseColumnHidden(UltraGridColumn c)
        {
            AfterColPosChanged?.Invoke(this, new AfterColPosChangedEventArgs(PosChanged.HiddenStateChanged, new[] { c.Header }));
        }

        internal void AutoResizeColumn(UltraGridColumn c, bool includeHeader)
        {
            int i = viewColumns.IndexOf(c);
            if (i < 0) return;
            using (Quiet())
            {
                view.AutoResizeColumn(i, includeHeader ? DataGridViewAutoSizeColumnMode.AllCells : DataGridViewAutoSizeColumnMode.AllCellsExceptHeader);
                rebuilding = true;
                try { c.Width = view.Columns[i].Width; } finally { rebuilding = false; }
            }
        }

        internal void AutoSizeRow(UltraGridRow row)
        {
            int i = viewRows.IndexOf(row);
            if (i >= 0) view.AutoResizeRow(i, DataGridViewAutoSizeRowMode.AllCells);
        }

        private static string Res(string key, string fallback)
        {
            var s = GridResources.Get(key);
            return string.IsNullOrEmpty(s) ? fallback : s;
        }

        private void AskFilter(UltraGridColumn col, FilterComparisionOperator preset)
        {
            using (var dlg = new FilterConditionDialog(col, preset))
                if (dlg.ShowDialog(FindForm()) == DialogResult.OK) UserFilter(col, dlg.Condition);
        }

        private void ShowFilterMenu(UltraGridColumn col, Point at)
        {
            var menu = new ContextMenuStrip();
            menu.Items.Add(Res("RowFilterDropDownAllItem", "(All)"), null, (s, e) => UserFilter(col, null));
            menu.Items.Add(Res("RowFilterDropDownBlanksItem", "(Blanks)"), null, (s, e) => UserFilter(col, new FilterCondition(col, FilterComparisionOperator.Equals, DBNull.Value)));
            menu.Items.Add(Res("RowFilterDropDownNonBlanksItem", "(NonBlanks)"), null, (s, e) => UserFilter(col, new FilterCondition(col, FilterComparisionOperator.NotEquals, DBNull.Value)));
            menu.Items.Add(Res("RowFilterDropDownCustomItem", "(Custom)"), null, (s, e) => AskFilter(col, FilterComparisionOperator.Equals));
            if (col.Band.Resolve(o => o.FilterUIType) != FilterUIType.FilterRow && (col.Band.Override.FilterUIProvider ?? DisplayLayout.Override.FilterUIProvider) is Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider)
            {
                menu.Items.Add(new ToolStripSeparator());
                foreach (var o in Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider.Operands)
                {
                    var kind = o.Item1;
                    menu.Items.Add(Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider.Text(o.Item2, o.Item3), null, (s, e) => AskFilter(col, kind));
                }
            }
            menu.Items.Add(new ToolStripSeparator());
            var seen = new Dictionary<string, object>(StringComparer.CurrentCultureIgnoreCase);
            foreach (var r in Rows.List)
            {
                var cell = r.Cells[col];
                var t = cell.Text;
                if (t.Length == 0 || seen.ContainsKey(t)) continue;
                seen[t] = cell.Value;
                if (seen.Count >= 300) break;
            }
            var current = col.Band.ColumnFilters[col].FilterConditions;
            foreach (var kv in seen.OrderBy(k => k.Value is string ? k.Key : k.Value, Comparer<object>.Create(FilterCondition.Compare)))
            {
                var value = kv.Value;
                var item = new ToolStripMenuItem(kv.Key);
                item.Checked = current.Count == 1 && current[0].ComparisionOperator == FilterComparisionOperator.Equals && FilterCondition.Compare(current[0].CompareValue, value) == 0;
                item.Click += (s, e) => UserFilter(col, new FilterCondition(col, FilterComparisionOperator.Equals, value));
                menu.Items.Add(item);
            }
            menu.Closed += (s, e) => BeginInvokeSafe(menu.Dispose);
            menu.Show(view, at);
        }
    }

    /// <summary>The DataGridView under the grid; Enter outside edit mode goes to the grid's KeyDown handlers.</summary>
    internal sealed class GridView : DataGridView
    {
        private readonly UltraGrid owner;
        public GridView(UltraGrid owner) { this.owner = owner; DoubleBuffered = true; }
        // Mono's view binds again and moves to its first cell when its handle is created or its form is set: a row the code deactivated stays so
        protected override void OnHandleCreated(EventArgs e) => Rebind(() => base.OnHandleCreated(e));
        protected override void OnBindingContextChanged(EventArgs e) => Rebind(() => base.OnBindingContextChanged(e));
        private void Rebind(Action rebind)
        {
            if (!owner.deactivated) { rebind(); return; }
            using (owner.Quiet())
            {
                rebind();
                try { CurrentCell = null; } catch (InvalidOperationException) { }
                ClearSelection();
            }
        }
        protected override bool ProcessDialogKey(Keys keyData)
        {
            if ((keyData & Keys.KeyCode) == Keys.Enter && (keyData & (Keys.Alt | Keys.Control)) == 0 && owner.HandleEnter(keyData)) return true;
            return base.ProcessDialogKey(keyData);
        }
        protected override bool ProcessDataGridViewKey(KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter && !e.Alt && !e.Control && !IsCurrentCellInEditMode) return true;
            return base.ProcessDataGridViewKey(e);
        }
    }

    /// <summary>A text column whose editor has buttons (an UltraTextEditor with ButtonsRight, e.g. "..").</summary>
    internal sealed class EditorButtonColumn : DataGridViewTextBoxColumn
    {
        public EditorButtonColumn() { CellTemplate = new EditorButtonCell(); }
    }

    /// <summary>Its cell shows the editor's buttons at its right, beside the text box while it is edited.</summary>
    internal sealed class EditorButtonCell : DataGridViewTextBoxCell
    {
        /// <summary>The editor's buttons on the right; the stand-in's own drop-down buttons (dates, colours) stay with their editor.</summary>
        internal static List<EditorButtonBase> Buttons(object editor) =>
            editor is EditorControlBase ed ? ed.ButtonsRight.Cast<EditorButtonBase>().Where(b => b.Visible && b.Key != "DropDown").ToList() : new List<EditorButtonBase>();

        private static int Width(EditorButtonBase b, int height) => b is EditorButton eb && eb.Width > 0 ? eb.Width + 6 : height;

        /// <summary>The button that lies fromRight pixels left of the cell's right edge.</summary>
        internal static EditorButtonBase ButtonAt(object editor, int fromRight, int height)
        {
            var list = Buttons(editor);
            for (int i = list.Count - 1, right = 0; i >= 0; i--)
            {
                right += Width(list[i], height);
                if (fromRight > 0 && fromRight <= right) return list[i];
            }
            return null;
        }

        private List<EditorButtonBase> Own => Buttons(((UltraGridColumn)OwningColumn.Tag).EditorComponent);

        public override void PositionEditingControl(bool setLocation, bool setSize, Rectangle cellBounds, Rectangle cellClip, DataGridViewCellStyle cellStyle,
            bool singleVerticalBorderAdded, bool singleHorizontalBorderAdded, bool isFirstDisplayedColumn, bool isFirstDisplayedRow)
        {
            cellBounds.Width -= Own.Sum(b => Width(b, cellBounds.Height));
            base.PositionEditingControl(setLocation, setSize, cellBounds, cellClip, cellStyle, singleVerticalBorderAdded, singleHorizontalBorderAdded, isFirstDisplayedColumn, isFirstDisplayedRow);
        }

        protected override void Paint(Graphics graphics, Rectangle clipBounds, Rectangle cellBounds, int rowIndex, DataGridViewElementStates cellState, object value,
            object formattedValue, string errorText, DataGridViewCellStyle cellStyle, DataGridViewAdvancedBorderStyle advancedBorderStyle, DataGridViewPaintParts paintParts)
        {
            var own = Own;
            int x = cellBounds.Right - own.Sum(b => Width(b, cellBounds.Height));
            base.Paint(graphics, clipBounds, new Rectangle(cellBounds.X, cellBounds.Y, x - cellBounds.X, cellBounds.Height), rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts);
            foreach (var b in own)
            {
                var r = new Rectangle(x, cellBounds.Y, Width(b, cellBounds.Height), cellBounds.Height - 1);
                ButtonRenderer.DrawButton(graphics, r, (b as EditorButton)?.Text, cellStyle.Font, false, b.Enabled ? System.Windows.Forms.VisualStyles.PushButtonState.Normal : System.Windows.Forms.VisualStyles.PushButtonState.Disabled);
                x = r.Right;
            }
        }
    }

    /// <summary>The summary footer: each summary's value under its column, the footer caption at the left.</summary>
    internal sealed class SummaryFooter : Control
    {
        private readonly UltraGrid grid;
        public SummaryFooter(UltraGrid grid) { this.grid = grid; DoubleBuffered = true; SetStyle(ControlStyles.ResizeRedraw, true); }

        private List<SummarySettings> Shown()
        {
            var band = grid.DisplayLayout.FirstBand;
            var list = new List<SummarySettings>();
            if (band == null) return list;
            var area = band.Resolve(o => o.SummaryDisplayArea);
            if ((area & SummaryDisplayAreas.None) != 0 && (area & ~SummaryDisplayAreas.None) == 0) return list;
            foreach (SummarySettings s in band.Summaries.items)
            {
                if (s.Hidden || s.SourceColumn == null) continue;
                var own = s.SummaryDisplayArea;
                if ((own & SummaryDisplayAreas.None) != 0 && (own & ~SummaryDisplayAreas.None) == 0) continue;
                list.Add(s);
            }
            return list;
        }

        internal void UpdateVisibility()
        {
            var shown = Shown();
            int lines = 1;
            foreach (var g in shown.GroupBy(s => Slot(s))) lines = Math.Max(lines, g.Count());
            Height = lines * (Font.Height + 4) + 4;
            Visible = shown.Count > 0;
        }

        private object Slot(SummarySettings s) => s.SummaryPosition == SummaryPosition.UseSummaryPositionColumn ? s.SummaryPositionColumn : s.SummaryPosition;

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            var band = grid.DisplayLayout.FirstBand;
            var foot = band?.ResolveApp("SummaryFooter");
            var back = Apps.Back(foot) is Color fb && !fb.IsEmpty ? fb : SystemColors.Control;
            g.Clear(back);
            var shown = Shown();
            if (band == null || shown.Count == 0) return;
            var view = grid.view;
            int lineH = Font.Height + 4;
            var used = new Dictionary<object, int>();
            int leftEdge = view.RowHeadersVisible ? view.RowHeadersWidth : 0;
            var occupied = new List<Rectangle>();
            foreach (var s in shown)
            {
                Rectangle rect;
                var pc = s.SummaryPosition == SummaryPosition.UseSummaryPositionColumn ? s.SummaryPositionColumn : null;
                int vi = -1;
                for (int i = 0; i < view.Columns.Count; i++) if (view.Columns[i].Tag == pc) vi = i;
                if (vi >= 0)
                {
                    var r = view.GetColumnDisplayRectangle(vi, false);
                    if (r.Width == 0) continue;
                    rect = new Rectangle(r.X, 0, r.Width, lineH);
                }
                else
                {
                    int w = Math.Min(200, Width / 3);
                    rect = s.SummaryPosition == SummaryPosition.Left ? new Rectangle(leftEdge, 0, w, lineH)
                        : s.SummaryPosition == SummaryPosition.Center ? new Rectangle((Width - w) / 2, 0, w, lineH)
                        : new Rectangle(Width - w - 2, 0, w, lineH);
                }
                var slot = Slot(s);
                used.TryGetValue(slot, out int line);
                used[slot] = line + 1;
                rect.Y = 2 + line * lineH;
                occupied.Add(rect);
                var app = s.PeekAppearance ?? band.ResolveApp("SummaryValue");
                var fore = Apps.Fore(app) is Color fc && !fc.IsEmpty ? fc : SystemColors.ControlText;
                var sb = Apps.Back(app);
                if (sb is Color bc && !bc.IsEmpty) using (var br = new SolidBrush(bc)) g.FillRectangle(br, rect);
                using (var pen = new Pen(SystemColors.ControlDark)) g.DrawRectangle(pen, rect.X, rect.Y, rect.Width - 1, rect.Height - 1);
                TextRenderer.DrawText(g, s.FormatValue(s.Value), Font, new Rectangle(rect.X + 2, rect.Y, rect.Width - 5, rect.Height), fore,
                    TextFormatFlags.Right | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine);
            }
            var caption = band.SummaryFooterCaption;
            if (!string.IsNullOrEmpty(caption) && band.Resolve(o => o.SummaryFooterCaptionVisible) != DefaultableBoolean.False)
            {
                int right = occupied.Count == 0 ? Width : occupied.Min(r => r.X);
                var cr = new Rectangle(2, 2, Math.Max(0, right - 4), lineH);
                TextRenderer.DrawText(g, caption, Font, cr, SystemColors.ControlText, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine);
            }
        }
    }
}
