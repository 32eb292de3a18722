// Stand-in for the Infragistics WinForms controls: UltraComboEditor/UltraFontNameEditor on a ComboBox; keeps items, DataSource
// with Display/ValueMember, Value, Text, SelectedIndex/Item, ValueChanged, drop-down events and the checked-list mode.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public class CheckedListSettings
    {
        internal event EventHandler Changed;
        EditorWithComboValueSource source;
        public ContentAlignment CheckBoxAlignment { get; set; } = ContentAlignment.MiddleLeft;
        public CheckStyle CheckBoxStyle { get; set; }
        /// <summary>
        /// Only stored in this stub: the check list always toggles an item on a click anywhere in
        /// its row, while in Infragistics this setting chooses whether a click on the check box
        /// alone or on the whole item toggles it.
        /// </summary>
        public ItemCheckArea ItemCheckArea { get; set; }
        public string ListSeparator { get; set; } = ", ";
        public EditorWithComboValueSource EditorValueSource { get => source; set { source = value; Changed?.Invoke(this, EventArgs.Empty); } }
    }

    public class UltraComboEditor : EditorControlBase
    {
        protected readonly ComboBox combo;
        readonly ValueList valueList = new ValueList();
        object dataSource, unmatchedValue, lastValue;
        string dataMember = "", displayMember = "", valueMember = "";
        IBindingList boundList;
        bool syncing;
        DropDownStyle dropDownStyle = DropDownStyle.DropDown;
        ToolStripDropDown checkDropDown;

        public UltraComboEditor() : base(new ComboBox { DropDownStyle = ComboBoxStyle.DropDown, IntegralHeight = false })
        {
            combo = (ComboBox)inner;
            CheckedListSettings = new CheckedListSettings();
            CheckedListSettings.Changed += (s, e) => ShowCheckedText();
            Items.Changed += (s, e) => RebuildComboItems();
            Items.CheckChanged += (s, e) => { ShowCheckedText(); CheckValueChanged(); };
            combo.SelectedIndexChanged += (s, e) =>
            {
                if (syncing) return;
                if (combo.SelectedIndex >= 0) unmatchedValue = null;
                SelectionChanged?.Invoke(this, EventArgs.Empty);
                CheckValueChanged();
            };
            combo.TextChanged += (s, e) =>
            {
                OnTextChanged(EventArgs.Empty);
                if (syncing) return;
                if (combo.SelectedIndex < 0) unmatchedValue = null;
                CheckValueChanged();
            };
            combo.DropDown += OnComboDropDown;
            combo.DropDownClosed += (s, e) => AfterCloseUp?.Invoke(this, EventArgs.Empty);
            combo.KeyPress += (s, e) => { if (ReadOnly || IsCheckedList) e.Handled = true; };
            combo.KeyDown += (s, e) =>
            {
                if (ReadOnly && (e.KeyCode == Keys.Delete || e.KeyCode == Keys.Up || e.KeyCode == Keys.Down)) e.Handled = true;
            };
        }

        public event EventHandler SelectionChanged;
        public event EventHandler AfterCloseUp;
        public event CancelEventHandler BeforeDropDown;

        public ValueListItemsCollection Items => valueList.ValueListItems;
        public ValueList ValueList => valueList;
        public CheckedListSettings CheckedListSettings { get; }
        public AppearancesCollection Appearances { get; } = new AppearancesCollection();
        /// <summary>
        /// Only stored in this stub, so the drop-down button keeps the plain ComboBox look; in
        /// Infragistics this property sets how the editor's buttons are drawn.
        /// </summary>
        public UIElementButtonStyle ButtonStyle { get; set; }
        /// <summary>
        /// Only stored in this stub, so the ComboBox always shows its drop-down arrow; in
        /// Infragistics this property chooses when the drop-down button is shown.
        /// </summary>
        public ButtonDisplayStyle DropDownButtonDisplayStyle { get; set; }
        public bool LimitToList { get; set; }
        public int MaxDropDownItems { get => combo.MaxDropDownItems; set => combo.MaxDropDownItems = Math.Max(1, Math.Min(100, value)); }
        public int MaxLength { get => combo.MaxLength; set => combo.MaxLength = Math.Max(0, value); }

        bool IsCheckedList => CheckedListSettings.EditorValueSource == EditorWithComboValueSource.CheckedItems;

        public DropDownStyle DropDownStyle
        {
            get => dropDownStyle;
            set
            {
                dropDownStyle = value;
                var v = Value;
                syncing = true;
                combo.DropDownStyle = value == DropDownStyle.DropDownList && !IsCheckedList ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown;
                syncing = false;
                SelectValue(v);
            }
        }

        #region data source

        [AttributeProvider(typeof(IListSource))]
        public object DataSource { get => dataSource; set { dataSource = value; Bind(); } }
        public string DataMember { get => dataMember; set { dataMember = value ?? ""; if (dataSource != null) Bind(); } }
        public string DisplayMember { get => displayMember; set { displayMember = value ?? ""; if (dataSource != null) Bind(); } }
        public string ValueMember { get => valueMember; set { valueMember = value ?? ""; if (dataSource != null) Bind(); } }

        void Bind()
        {
            if (boundList != null) boundList.ListChanged -= OnListChanged;
            boundList = null;
            if (dataSource == null) { Items.Clear(); return; }
            var list = ListBindingHelper.GetList(dataSource, dataMember) as IList;
            boundList = list as IBindingList;
            if (boundList != null) boundList.ListChanged += OnListChanged;
            FillFromList(list);
        }

        void OnListChanged(object sender, ListChangedEventArgs e)
        {
            if (e.ListChangedType == ListChangedType.ItemChanged || e.ListChangedType == ListChangedType.ItemAdded
                || e.ListChangedType == ListChangedType.ItemDeleted || e.ListChangedType == ListChangedType.Reset
                || e.ListChangedType == ListChangedType.ItemMoved)
                FillFromList(boundList);
        }

        void FillFromList(IList list)
        {
            var items = new List<ValueListItem>();
            if (list != null)
            {
                var props = ListBindingHelper.GetListItemProperties(list);
                PropertyDescriptor vp = Find(props, valueMember), dp = Find(props, displayMember);
                if (vp == null && dp == null && props.Count > 0 && !(list.Count > 0 && IsSimple(list[0]))) vp = props[0];
                if (dp == null) dp = vp;
                if (vp == null) vp = dp;
                foreach (var row in list)
                {
                    object v = vp != null ? vp.GetValue(row) : row;
                    object d = dp != null ? dp.GetValue(row) : row;
                    items.Add(new ValueListItem(v, d == null || d is DBNull ? "" : Convert.ToString(d)) { Tag = row });
                }
            }
            Items.ReplaceAll(items);
        }

        static bool IsSimple(object o) => o == null || o is string || o.GetType().IsPrimitive || o is decimal || o is DateTime;

        static PropertyDescriptor Find(PropertyDescriptorCollection props, string name)
        {
            if (string.IsNullOrEmpty(name)) return null;
            int dot = name.LastIndexOf('.');
            if (dot >= 0) name = name.Substring(dot + 1);
            return props.Find(name, true);
        }

        #endregion

        void RebuildComboItems()
        {
            object keep = unmatchedValue ?? lastValue;
            syncing = true;
            try
            {
                combo.BeginUpdate();
                combo.Items.Clear();
                combo.Items.AddRange(Items.All.Cast<object>().ToArray());
                combo.EndUpdate();
            }
            finally { syncing = false; }
            if (IsCheckedList) ShowCheckedText();
            else SelectValue(keep);
            CheckValueChanged();
        }

        void SelectValue(object value)
        {
            syncing = true;
            try
            {
                if (value == null || value is DBNull)
                {
                    unmatchedValue = null;
                    combo.SelectedIndex = -1;
                    if (combo.DropDownStyle == ComboBoxStyle.DropDown) combo.Text = "";
                    return;
                }
                var item = Items.ValueListItemFromValue(value);
                if (item != null)
                {
                    unmatchedValue = null;
                    combo.SelectedIndex = Items.IndexOf(item);
                }
                else
                {
                    unmatchedValue = value;
                    combo.SelectedIndex = -1;
                    if (combo.DropDownStyle == ComboBoxStyle.DropDown) combo.Text = Convert.ToString(value);
                }
            }
            finally { syncing = false; }
        }

        /// <summary>Raises ValueChanged when the value differs from the one last reported.</summary>
        void CheckValueChanged()
        {
            var v = Value;
            if (ValueListItem.ValuesEqual(v, lastValue) && (v == null) == (lastValue == null)) return;
            lastValue = v;
            OnValueChanged(EventArgs.Empty);
        }

        /// <summary>
        /// The selected item's data value; text typed that matches no item (or a value set that no item holds);
        /// Nothing when the editor is empty. In checked-list mode the checked data values joined by ListSeparator.
        /// </summary>
        [Bindable(true)]
        public object Value
        {
            get
            {
                if (IsCheckedList)
                {
                    var c = CheckedItems;
                    return c.Count == 0 ? null : string.Join(CheckedListSettings.ListSeparator, c.Cast<ValueListItem>().Select(i => Convert.ToString(i.DataValue)));
                }
                var item = SelectedItem;
                if (item != null) return item.DataValue;
                if (unmatchedValue != null) return unmatchedValue;
                return combo.DropDownStyle == ComboBoxStyle.DropDown && combo.Text != "" ? combo.Text : null;
            }
            set
            {
                if (IsCheckedList) { Text = value == null ? "" : Convert.ToString(value); return; }
                SelectValue(value);
                CheckValueChanged();
            }
        }

        public override string Text
        {
            get => combo.Text;
            set
            {
                value = value ?? "";
                if (IsCheckedList)
                {
                    var parts = value.Split(new[] { CheckedListSettings.ListSeparator.Trim().Length > 0 ? CheckedListSettings.ListSeparator.Trim() : "," }, StringSplitOptions.RemoveEmptyEntries)
                        .Select(p => p.Trim()).ToList();
                    foreach (ValueListItem i in Items)
                        i.CheckState = parts.Exists(p => string.Equals(p, i.DisplayText, StringComparison.CurrentCultureIgnoreCase) || p == Convert.ToString(i.DataValue))
                            ? CheckState.Checked : CheckState.Unchecked;
                    ShowCheckedText();
                    return;
                }
                var item = Items.Find(value);
                if (item == null)   // a text that is no display text selects the item with that data value (TOP_DTL sets codes)
                    foreach (ValueListItem i in Items) if (Convert.ToString(i.DataValue) == value) { item = i; break; }
                if (item != null) SelectValue(item.DataValue);
                else if (value == "") SelectValue(null);
                else
                {
                    syncing = true;
                    combo.SelectedIndex = -1;
                    if (combo.DropDownStyle == ComboBoxStyle.DropDown) combo.Text = value;
                    unmatchedValue = null;
                    syncing = false;
                }
                CheckValueChanged();
            }
        }

        public ValueListItem SelectedItem
        {
            get
            {
                int i = combo.SelectedIndex;
                if (i >= 0 && i < Items.Count) return Items[i];
                if (unmatchedValue == null && combo.DropDownStyle == ComboBoxStyle.DropDown && combo.Text != "") return Items.Find(combo.Text);
                return null;
            }
            set { Value = value?.DataValue; if (value != null && combo.SelectedIndex < 0) SelectedIndex = Items.IndexOf(value); }
        }

        public int SelectedIndex
        {
            get { var it = SelectedItem; return it == null ? -1 : Items.IndexOf(it); }
            set
            {
                unmatchedValue = null;
                syncing = true;
                combo.SelectedIndex = value < 0 || value >= Items.Count ? -1 : value;
                if (value < 0 && combo.DropDownStyle == ComboBoxStyle.DropDown) combo.Text = "";
                syncing = false;
                SelectionChanged?.Invoke(this, EventArgs.Empty);
                CheckValueChanged();
            }
        }

        /// <summary>Whether the text shown is the display text of an item.</summary>
        public bool IsItemInList() => Items.Find(combo.Text) != null;
        public bool IsItemInList(string text) => Items.Find(text) != null;

        /// <summary>The index of the first item whose display text begins with the text (ignoring case), or -1.</summary>
        public int FindString(string text) => FindString(text, -1);
        public int FindString(string text, int startIndex)
        {
            for (int i = startIndex + 1; i < Items.Count; i++)
                if (Items[i].DisplayText.StartsWith(text ?? "", StringComparison.CurrentCultureIgnoreCase)) return i;
            return -1;
        }

        public void SelectAll() { if (combo.DropDownStyle == ComboBoxStyle.DropDown) combo.SelectAll(); }
        public int SelectionStart { get => combo.SelectionStart; set => combo.SelectionStart = value; }

        protected override void CommitEdit()
        {
            if (!LimitToList || IsCheckedList || combo.Text == "" || SelectedItem != null) return;
            SelectValue(null);
            CheckValueChanged();
        }

        #region checked list

        public CheckedValueListItemsCollection CheckedItems => new CheckedValueListItemsCollection(Items.All.Where(i => i.CheckState == CheckState.Checked));

        /// <summary>Sets every item to the check state.</summary>
        public void SetCheckState(CheckState state)
        {
            foreach (ValueListItem i in Items) i.CheckState = state;
            ShowCheckedText();
        }

        void ShowCheckedText()
        {
            if (!IsCheckedList) return;
            syncing = true;
            if (combo.DropDownStyle != ComboBoxStyle.DropDown) combo.DropDownStyle = ComboBoxStyle.DropDown;
            combo.SelectedIndex = -1;
            combo.Text = string.Join(CheckedListSettings.ListSeparator, Items.All.Where(i => i.CheckState == CheckState.Checked).Select(i => i.DisplayText));
            syncing = false;
        }

        void OnComboDropDown(object sender, EventArgs e)
        {
            var c = new CancelEventArgs();
            BeforeDropDown?.Invoke(this, c);
            if (c.Cancel || ReadOnly || IsCheckedList)
            {
                BeginInvoke((Action)(() => combo.DroppedDown = false));
                if (IsCheckedList && !c.Cancel && !ReadOnly) BeginInvoke(ShowCheckList);
                return;
            }
        }

        void ShowCheckList()
        {
            var list = new CheckedListBox { CheckOnClick = true, BorderStyle = System.Windows.Forms.BorderStyle.None, IntegralHeight = false, Font = Font };
            foreach (ValueListItem i in Items) list.Items.Add(i, i.CheckState == CheckState.Checked);
            list.Width = Math.Max(Width, 120);
            list.Height = Math.Min(Math.Max(Items.Count, 1), MaxDropDownItems) * (Math.Max(list.ItemHeight, Font.Height) + 2) + 6;
            list.ItemCheck += (s, e) => ((ValueListItem)list.Items[e.Index]).CheckState = e.NewValue;
            checkDropDown?.Dispose();
            checkDropDown = new ToolStripDropDown { Padding = Padding.Empty };
            checkDropDown.Items.Add(new ToolStripControlHost(list) { Padding = Padding.Empty, Margin = Padding.Empty, AutoSize = false, Size = list.Size });
            checkDropDown.Closed += (s, e) => AfterCloseUp?.Invoke(this, EventArgs.Empty);
            checkDropDown.Show(this, new Point(0, Height));
        }

        // the list's drop-down goes with the editor (Mono keeps a drop-down that is only closed)
        protected override void Dispose(bool disposing) { if (disposing) checkDropDown?.Dispose(); base.Dispose(disposing); }

        #endregion
    }

    /// <summary>A combo of the installed font names; the items' data values are the names.</summary>
    public class UltraFontNameEditor : UltraComboEditor
    {
        public UltraFontNameEditor()
        {
            Items.AddRange(FontFamily.Families.Select(f => new ValueListItem(f.Name, f.Name)).ToArray());
        }
    }
}
