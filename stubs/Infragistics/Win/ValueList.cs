// Stand-in for the Infragistics WinForms controls: ValueList, ValueListItem and their collections. An item keeps
// its DataValue and DisplayText (and check state); the collections raise a change so the combos showing them follow.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
    /// <summary>
    /// An item tells its owning collection when its data value, display text or check state
    /// changes. The collection raises Changed on each add, insert, clear and successful removal,
    /// and on each item edit, so the controls showing it can rebuild. Lookups by value compare
    /// loosely through ValuesEqual. A ValueList also keeps a selected item, which reads as Nothing
    /// once that item leaves the list.
    /// </summary>
    public class ValueListItem
    {
        object dataValue;
        string displayText;
        CheckState checkState;

        public ValueListItem() { }
        public ValueListItem(object dataValue) { this.dataValue = dataValue; }
        public ValueListItem(object dataValue, string displayText) { this.dataValue = dataValue; this.displayText = displayText; }

        internal ValueListItemsCollection Owner { get; set; }

        public object DataValue { get => dataValue; set { dataValue = value; Owner?.OnChanged(); } }
        /// <summary>The text shown; the data value's text where none is set.</summary>
        public string DisplayText { get => displayText ?? Convert.ToString(dataValue) ?? ""; set { displayText = value; Owner?.OnChanged(); } }
        public CheckState CheckState { get => checkState; set { if (checkState != value) { checkState = value; Owner?.OnCheckChanged(); } } }
        public object Tag { get; set; }
        public string Key { get; set; }
        public bool Visible { get; set; } = true;
        public Appearance Appearance { get; set; } = new Appearance();
        public int Index => Owner?.IndexOf(this) ?? -1;
        public ValueList ValueList => Owner?.ValueList;

        /// <summary>Data values compare loosely, as the combos do: 1, 1L, 1.0 and "1" are the same value.</summary>
        public static bool ValuesEqual(object a, object b)
        {
            if (a == null || a is DBNull) return b == null || b is DBNull;
            if (b == null || b is DBNull) return false;
            if (a.Equals(b)) return true;
            if (IsNumber(a) || IsNumber(b))
            {
                try { return Convert.ToDecimal(a) == Convert.ToDecimal(b); } catch { }
            }
            return string.Equals(Convert.ToString(a), Convert.ToString(b), StringComparison.Ordinal);
        }

        static bool IsNumber(object o) => o is byte || o is short || o is int || o is long || o is decimal || o is double || o is float || o is ushort || o is uint || o is ulong || o is sbyte;

        public override string ToString() => DisplayText;
    }

    public class ValueListItemsCollection : IEnumerable
    {
        readonly List<ValueListItem> list = new List<ValueListItem>();

        public ValueListItemsCollection() { }
        internal ValueListItemsCollection(ValueList valueList) { ValueList = valueList; }

        public ValueList ValueList { get; }

        /// <summary>Raised when items are added, removed or changed.</summary>
        public event EventHandler Changed;
        /// <summary>Raised when an item's check state changes.</summary>
        public event EventHandler CheckChanged;
        int suspended;
        internal void OnChanged() { if (suspended == 0) Changed?.Invoke(this, EventArgs.Empty); }
        internal void OnCheckChanged() => CheckChanged?.Invoke(this, EventArgs.Empty);

        public int Count => list.Count;
        public ValueListItem this[int index] => list[index];
        public ValueListItem this[string key] => list.Find(i => i.Key == key) ?? throw new ArgumentException("Key not found: " + key);
        public ValueListItem[] All => list.ToArray();

        public ValueListItem Add(ValueListItem item) { item.Owner = this; list.Add(item); OnChanged(); return item; }
        public ValueListItem Add(object dataValue) => Add(new ValueListItem(dataValue));
        public ValueListItem Add(object dataValue, string displayText) => Add(new ValueListItem(dataValue, displayText));
        public ValueListItem Add(string key, object dataValue, string displayText) => Add(new ValueListItem(dataValue, displayText) { Key = key });

        public void AddRange(ValueListItem[] items)
        {
            foreach (var i in items) { i.Owner = this; list.Add(i); }
            OnChanged();
        }

        public ValueListItem Insert(int index, object dataValue, string displayText)
        {
            var item = new ValueListItem(dataValue, displayText) { Owner = this };
            list.Insert(index, item);
            OnChanged();
            return item;
        }

        public void Insert(int index, ValueListItem item) { item.Owner = this; list.Insert(index, item); OnChanged(); }
        public void Remove(ValueListItem item) { if (list.Remove(item)) { item.Owner = null; OnChanged(); } }
        public void RemoveAt(int index) { list[index].Owner = null; list.RemoveAt(index); OnChanged(); }
        public void Clear() { foreach (var i in list) i.Owner = null; list.Clear(); OnChanged(); }
        public bool Contains(ValueListItem item) => list.Contains(item);
        public int IndexOf(ValueListItem item) => list.IndexOf(item);

        /// <summary>The first item whose data value equals the value, or Nothing.</summary>
        public ValueListItem ValueListItemFromValue(object value) => list.Find(i => ValueListItem.ValuesEqual(i.DataValue, value));
        /// <summary>The first item whose display text equals the text (ignoring case), or Nothing.</summary>
        public ValueListItem Find(string displayText) => list.Find(i => string.Equals(i.DisplayText, displayText, StringComparison.CurrentCultureIgnoreCase));

        internal void ReplaceAll(IEnumerable<ValueListItem> items)
        {
            foreach (var i in list) i.Owner = null;
            list.Clear();
            foreach (var i in items) { i.Owner = this; list.Add(i); }
            OnChanged();
        }

        public ValueListItemEnumerator GetEnumerator() => new ValueListItemEnumerator(list);
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class ValueListItemEnumerator : IEnumerator
    {
        readonly ValueListItem[] items;
        int pos = -1;
        public ValueListItemEnumerator(IEnumerable<ValueListItem> items) { this.items = new List<ValueListItem>(items).ToArray(); }
        public ValueListItem Current => items[pos];
        object IEnumerator.Current => Current;
        public bool MoveNext() => ++pos < items.Length;
        public void Reset() { pos = -1; }
    }

    /// <summary>The checked items of a checked-list combo.</summary>
    public class CheckedValueListItemsCollection : IEnumerable
    {
        readonly List<ValueListItem> list;
        public CheckedValueListItemsCollection(IEnumerable<ValueListItem> items) { list = new List<ValueListItem>(items); }
        public int Count => list.Count;
        public ValueListItem this[int index] => list[index];
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    /// <summary>A list of data values with display texts, shown by combos and grid columns.</summary>
    public class ValueList
    {
        ValueListItem selectedItem;

        public ValueList() { ValueListItems = new ValueListItemsCollection(this); }
        public ValueList(int contextID) : this() { }
        public ValueList(string key) : this() { Key = key; }

        public string Key { get; set; }
        public object Tag { get; set; }
        public ValueListItemsCollection ValueListItems { get; }
        public Appearance Appearance { get; set; } = new Appearance();
        public int MaxDropDownItems { get; set; } = 8;

        /// <summary>Raised when SelectedItem is set.</summary>
        public event EventHandler SelectionChanged;

        public ValueListItem SelectedItem
        {
            get => selectedItem != null && ValueListItems.Contains(selectedItem) ? selectedItem : null;
            set { selectedItem = value; SelectionChanged?.Invoke(this, EventArgs.Empty); }
        }

        public int SelectedIndex
        {
            get => SelectedItem == null ? -1 : ValueListItems.IndexOf(SelectedItem);
            set => SelectedItem = value < 0 || value >= ValueListItems.Count ? null : ValueListItems[value];
        }

        /// <summary>The display text for a data value; the value's own text when no item holds it.</summary>
        public string GetText(object dataValue)
        {
            var i = ValueListItems.ValueListItemFromValue(dataValue);
            return i != null ? i.DisplayText : Convert.ToString(dataValue);
        }

        /// <summary>The data value for a display text, or Nothing when no item shows that text.</summary>
        public object GetValue(string text, ref int index)
        {
            var i = ValueListItems.Find(text);
            index = i == null ? -1 : ValueListItems.IndexOf(i);
            return i?.DataValue;
        }

        public override string ToString() => Key ?? "ValueList";
    }

    /// <summary>The value lists of a grid layout, found by key or index.</summary>
    public class ValueListsCollection : IEnumerable
    {
        readonly List<ValueList> list = new List<ValueList>();
        public int Count => list.Count;
        public ValueList this[int index] => list[index];
        public ValueList this[string key] => list.Find(v => string.Equals(v.Key, key, StringComparison.OrdinalIgnoreCase)) ?? throw new ArgumentException("Key not found: " + key);
        public ValueList Add(string key) { var v = new ValueList(key); list.Add(v); return v; }
        public int Add(ValueList valueList) { list.Add(valueList); return list.Count - 1; }
        public bool Exists(string key) => list.Exists(v => string.Equals(v.Key, key, StringComparison.OrdinalIgnoreCase));
        public void Remove(ValueList valueList) { list.Remove(valueList); }
        public void Clear() { list.Clear(); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }
}
