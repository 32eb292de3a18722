// Stand-in for the Infragistics list view: UltraListView on the WinForms ListView. Items keep their value (the shown
// text), tag and appearance (image as a thumbnail or icon, back colour); the view style picks the ListView view;
// editing an item's text raises ItemExitingEditMode with the edited value.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinListView
{
    public enum UltraListViewStyle { Details = 0, List, Icons, Tiles, Thumbnails }
    public enum TextAreaAlignment { Default = 0, Bottom, Right, BottomInFixedRowItem }

    public class UltraListViewIconsSettings { public TextAreaAlignment TextAreaAlignment { get; set; } public Size ImageSize { get; set; } }
    public class UltraListViewThumbnailsSettings { public TextAreaAlignment TextAreaAlignment { get; set; } public Size ImageSize { get; set; } = new Size(96, 96); }
    public class UltraListViewListSettings { public bool MultiColumn { get; set; } = true; }

    public class UltraListViewItemSettings
    {
        readonly UltraListView owner;
        DefaultableBoolean allowEdit;
        internal UltraListViewItemSettings(UltraListView owner) { this.owner = owner; }
        public DefaultableBoolean AllowEdit { get => allowEdit; set { allowEdit = value; owner.LabelEdit = value == DefaultableBoolean.True; } }
        public Appearance Appearance { get; set; }
    }

    /// <summary>UI elements of the list view's drawing; the stand-in draws through the ListView and builds none.</summary>
    public class UltraListViewImageUIElement : UIElement
    {
        public UltraListViewImageUIElement(UIElement parent) : base(parent) { }
        public bool Scaled { get; set; }
    }

    public class UltraListViewIconicImageAreaUIElement : UIElement
    {
        public UltraListViewIconicImageAreaUIElement(UIElement parent) : base(parent) { }
    }

    public class UltraListViewItem : ListViewItem
    {
        Appearance appearance;

        public UltraListViewItem() { }
        public UltraListViewItem(object value) { Value = value; }

        /// <summary>The item's value, shown as its text.</summary>
        public object Value { get => Text; set => Text = value == null ? "" : Convert.ToString(value); }

        public Appearance Appearance
        {
            get
            {
                if (appearance == null)
                {
                    appearance = new Appearance();
                    appearance.PropertyChanged += (s, e) => ApplyAppearance();
                }
                return appearance;
            }
            set
            {
                appearance = value;
                if (appearance != null) appearance.PropertyChanged += (s, e) => ApplyAppearance();
                ApplyAppearance();
            }
        }

        internal void ApplyAppearance()
        {
            if (appearance == null) return;
            BackColor = appearance.BackColor.IsEmpty ? Color.Empty : appearance.BackColor;
            if (!appearance.ForeColor.IsEmpty) ForeColor = appearance.ForeColor;
            (ListView as UltraListView)?.ShowImage(this, appearance.Image);
        }
    }

    public class UltraListViewItemsCollection : IEnumerable
    {
        readonly UltraListView owner;
        internal UltraListViewItemsCollection(UltraListView owner) { this.owner = owner; }

        ListView.ListViewItemCollection Items => owner.BaseItems;

        public int Count => Items.Count;
        public UltraListViewItem this[int index] => (UltraListViewItem)Items[index];
        public UltraListViewItem this[string key] => (UltraListViewItem)Items[key] ?? throw new KeyNotFoundException("Key not found: " + key);

        public UltraListViewItem Add(UltraListViewItem item) { Items.Add(item); item.ApplyAppearance(); return item; }
        public UltraListViewItem Add(string key, object value) => Add(new UltraListViewItem(value) { Name = key ?? "" });
        public void AddRange(UltraListViewItem[] items) { foreach (var i in items) Add(i); }
        public void Insert(int index, UltraListViewItem item)
        {
            Items.Insert(Math.Max(0, Math.Min(index, Items.Count)), item);
            item.ApplyAppearance();
        }
        public void Remove(UltraListViewItem item) => Items.Remove(item);
        public void RemoveAt(int index) => Items.RemoveAt(index);
        public void Clear() { Items.Clear(); owner.ClearImages(); }
        public bool Contains(UltraListViewItem item) => Items.Contains(item);
        public int IndexOf(UltraListViewItem item) => Items.IndexOf(item);

        public IEnumerator GetEnumerator()
        {
            var copy = new UltraListViewItem[Items.Count];
            Items.CopyTo(copy, 0);
            return copy.GetEnumerator();
        }
    }

    public class UltraListViewSelectedItemsCollection : IEnumerable
    {
        readonly UltraListView owner;
        internal UltraListViewSelectedItemsCollection(UltraListView owner) { this.owner = owner; }

        ListView.SelectedListViewItemCollection Items => owner.BaseSelectedItems;

        public int Count => Items.Count;
        public UltraListViewItem this[int index] => (UltraListViewItem)Items[index];
        public UltraListViewItem First => Items.Count == 0 ? null : (UltraListViewItem)Items[0];
        public void Clear() { foreach (ListViewItem i in new ArrayList(Items)) i.Selected = false; }
        public void Add(UltraListViewItem item) { item.Selected = true; }

        public IEnumerator GetEnumerator()
        {
            var copy = new UltraListViewItem[Items.Count];
            Items.CopyTo(copy, 0);
            return copy.GetEnumerator();
        }
    }

    public class ItemEditor
    {
        public object Value { get; set; }
    }

    public class ItemExitingEditModeEventArgs : CancelEventArgs
    {
        public ItemExitingEditModeEventArgs(UltraListViewItem item, ItemEditor editor) { Item = item; Editor = editor; }
        public UltraListViewItem Item { get; }
        public ItemEditor Editor { get; }
        public bool ApplyChanges { get; set; } = true;
    }

    public delegate void ItemExitingEditModeEventHandler(object sender, ItemExitingEditModeEventArgs e);

    public class UltraListView : ListView, ISupportInitialize
    {
        readonly ImageList thumbs = new ImageList { ColorDepth = ColorDepth.Depth32Bit, ImageSize = new Size(96, 96) };
        readonly ImageList small = new ImageList { ColorDepth = ColorDepth.Depth32Bit, ImageSize = new Size(16, 16) };
        UltraListViewStyle view = UltraListViewStyle.Details;
        Appearance appearance;
        int imageCounter;

        public UltraListView()
        {
            LargeImageList = thumbs;
            SmallImageList = small;
            base.View = System.Windows.Forms.View.Details;
            HideSelection = false;
            ViewSettingsIcons = new UltraListViewIconsSettings();
            ViewSettingsList = new UltraListViewListSettings();
            ViewSettingsThumbnails = new UltraListViewThumbnailsSettings();
            ItemSettings = new UltraListViewItemSettings(this);
        }

        internal ListView.ListViewItemCollection BaseItems => base.Items;
        internal ListView.SelectedListViewItemCollection BaseSelectedItems => base.SelectedItems;

        public new UltraListViewItemsCollection Items => new UltraListViewItemsCollection(this);
        public new UltraListViewSelectedItemsCollection SelectedItems => new UltraListViewSelectedItemsCollection(this);
        public UltraListViewIconsSettings ViewSettingsIcons { get; }
        public UltraListViewListSettings ViewSettingsList { get; }
        public UltraListViewThumbnailsSettings ViewSettingsThumbnails { get; }
        public UltraListViewItemSettings ItemSettings { get; }
        public IUIElementCreationFilter CreationFilter { get; set; }
        public object DrawFilter { get; set; }

        public Appearance Appearance
        {
            get => appearance;
            set
            {
                appearance = value;
                if (value == null) return;
                if (!value.BackColor.IsEmpty) BackColor = value.BackColor;
                if (!value.ForeColor.IsEmpty) ForeColor = value.ForeColor;
            }
        }

        public new UltraListViewStyle View
        {
            get => view;
            set
            {
                view = value;
                switch (value)
                {
                    case UltraListViewStyle.Thumbnails:
                    case UltraListViewStyle.Icons:
                        base.View = System.Windows.Forms.View.LargeIcon; break;
                    case UltraListViewStyle.List: base.View = System.Windows.Forms.View.List; break;
                    case UltraListViewStyle.Tiles: base.View = System.Windows.Forms.View.Tile; break;
                    default: base.View = System.Windows.Forms.View.Details; break;
                }
            }
        }

        public event ItemExitingEditModeEventHandler ItemExitingEditMode;

        public void BeginInit() { }
        public void EndInit() { }

        public UltraListViewItem ItemFromPoint(Point point) => GetItemAt(point.X, point.Y) as UltraListViewItem;
        public UltraListViewItem ItemFromPoint(int x, int y) => GetItemAt(x, y) as UltraListViewItem;

        internal void ShowImage(UltraListViewItem item, object image)
        {
            Image img = image as Image ?? (image as Icon)?.ToBitmap();
            if (img == null) { item.ImageKey = ""; return; }
            var key = "img" + (++imageCounter);
            thumbs.Images.Add(key, img);
            small.Images.Add(key, img);
            item.ImageKey = key;
        }

        internal void ClearImages() { thumbs.Images.Clear(); small.Images.Clear(); }

        protected override void OnAfterLabelEdit(LabelEditEventArgs e)
        {
            base.OnAfterLabelEdit(e);
            if (e.CancelEdit || e.Item < 0 || e.Item >= base.Items.Count) return;
            var item = (UltraListViewItem)base.Items[e.Item];
            var editor = new ItemEditor { Value = e.Label ?? item.Text };
            var args = new ItemExitingEditModeEventArgs(item, editor);
            ItemExitingEditMode?.Invoke(this, args);
            if (args.Cancel || !args.ApplyChanges) { e.CancelEdit = true; return; }
            if (e.Label != null) item.Value = editor.Value;
        }
    }
}
