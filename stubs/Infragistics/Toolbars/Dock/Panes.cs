// Stand-in for the Infragistics dock manager: the pane model (dock areas, group panes, control panes with their
// settings) and its collections, by key, index or control. A pane keeps its control, caption, size and whether it
// is closed or unpinned; the manager lays the panes out from this model.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
    public class PaneSettings
    {
        public DefaultableBoolean AllowClose { get; set; }
        public DefaultableBoolean AllowDockAsTab { get; set; }
        public DefaultableBoolean AllowDockBottom { get; set; }
        public DefaultableBoolean AllowDockLeft { get; set; }
        public DefaultableBoolean AllowDockRight { get; set; }
        public DefaultableBoolean AllowDockTop { get; set; }
        public DefaultableBoolean AllowDragging { get; set; }
        public DefaultableBoolean AllowFloating { get; set; }
        public DefaultableBoolean AllowMaximize { get; set; }
        public DefaultableBoolean AllowMinimize { get; set; }
        public DefaultableBoolean AllowPin { get; set; }
        public DefaultableBoolean AllowResize { get; set; }
        public DefaultableBoolean ShowCaption { get; set; }
        public PaneDoubleClickAction DoubleClickAction { get; set; }
        public Appearance Appearance { get; set; }
        public Appearance ActiveCaptionAppearance { get; set; }
        public Appearance CaptionAppearance { get; set; }
        public Appearance TabAppearance { get; set; }
        public Appearance ActiveTabAppearance { get; set; }
    }

    public abstract class DockablePaneBase
    {
        string text;
        bool closed, unpinned;

        protected DockablePaneBase() : this(Guid.NewGuid()) { }
        protected DockablePaneBase(Guid id) { Id = id; Settings = new PaneSettings(); }

        public Guid Id { get; }
        public string Key { get; set; }
        public virtual string Text { get => text ?? ""; set { text = value; Manager?.OnPaneTextChanged(this); } }
        public Size Size { get; set; } = new Size(100, 100);
        public PaneSettings Settings { get; }
        public DockableGroupPane Parent { get; internal set; }
        public object Tag { get; set; }
        public bool Closed { get => closed; set { if (closed != value) { closed = value; Manager?.OnLayoutChanged(); } } }
        public bool Pinned { get => !unpinned; set { if (unpinned == value) { unpinned = !value; Manager?.OnLayoutChanged(); } } }
        public bool IsVisible => !Closed && (Parent == null || Parent.IsVisible) && Manager != null && Manager.IsDisplayed(this);
        public int Index => Parent?.Panes.IndexOf(this) ?? -1;

        public DockAreaPane DockAreaPane
        {
            get
            {
                for (var p = this; p != null; p = p.Parent) if (p is DockAreaPane a) return a;
                return null;
            }
        }

        public UltraDockManager Manager => DockAreaPane?.OwnerManager;

        public virtual void Close() { Closed = true; }
        public virtual void Show() { closed = false; if (Parent != null && Parent.Closed) Parent.Show(); Manager?.OnShow(this); }
        public void Pin() { Pinned = true; }
        public void Unpin() { Pinned = false; }
        public virtual void Activate() { Show(); }

        internal bool UnpinnedRaw { get => unpinned; set => unpinned = value; }
        internal bool ClosedRaw { get => closed; set => closed = value; }

        internal DefaultableBoolean Resolve(Func<PaneSettings, DefaultableBoolean> get)
        {
            for (var p = this; p != null; p = p.Parent)
            {
                var v = get(p.Settings);
                if (v != DefaultableBoolean.Default) return v;
            }
            var m = Manager;
            return m == null ? DefaultableBoolean.Default : get(m.DefaultPaneSettings);
        }

        public override string ToString() => Text;
    }

    public class DockableControlPane : DockablePaneBase
    {
        Control control;

        public DockableControlPane() { }
        public DockableControlPane(Control control) { Control = control; }
        public DockableControlPane(string key, string text, Control control) { Key = key; Text = text; Control = control; }
        /// <summary>
        /// This stub keeps only the id and ignores the other four arguments, unlike the
        /// Infragistics pane, which records the floating and docked parent ids and indexes to place
        /// itself when the layout is built. A pane made this way has no parent until a collection's
        /// Add or AddRange sets one.
        /// </summary>
        public DockableControlPane(Guid id, Guid floatingParentId, int floatingIndex, Guid dockedParentId, int dockedIndex) : base(id) { }

        public Control Control { get => control; set { control = value; Manager?.OnLayoutChanged(); } }
        public Rectangle OriginalControlBounds { get; set; }
        public override string Text { get => string.IsNullOrEmpty(base.Text) && control != null ? control.Text : base.Text; set => base.Text = value; }

        /// <summary>Whether this pane is the shown tab of its tab group; setting True brings it to the front.</summary>
        public bool IsSelectedTab
        {
            get => Parent != null && Parent.SelectedTabIndex == Index;
            set { if (value && Parent != null) { Parent.SelectedTabIndex = Index; Manager?.OnTabSelected(this); } }
        }
    }

    public class DockableGroupPane : DockablePaneBase
    {
        ChildPaneStyle childPaneStyle;
        int selectedTabIndex;

        public DockableGroupPane() { Panes = new DockablePanesCollection(this); }
        /// <summary>
        /// As with the control pane, this stub keeps only the id and drops the floating and docked
        /// parent ids and indexes that the Infragistics group pane records. Only Add or AddRange
        /// give this group a parent.
        /// </summary>
        public DockableGroupPane(Guid id, Guid floatingParentId, int floatingIndex, Guid dockedParentId, int dockedIndex) : base(id) { Panes = new DockablePanesCollection(this); }
        protected DockableGroupPane(Guid id) : base(id) { Panes = new DockablePanesCollection(this); }

        public DockablePanesCollection Panes { get; }
        public ChildPaneStyle ChildPaneStyle { get => childPaneStyle; set { childPaneStyle = value; Manager?.OnLayoutChanged(); } }
        public int SelectedTabIndex { get => selectedTabIndex; set { selectedTabIndex = value; Manager?.OnLayoutChanged(); } }
        internal int SelectedTabIndexRaw { get => selectedTabIndex; set => selectedTabIndex = value; }

        public override void Show()
        {
            ClosedRaw = false;
            foreach (DockablePaneBase p in Panes) p.ClosedRaw = false;
            base.Show();
        }
    }

    public class DockAreaPane : DockableGroupPane
    {
        public DockAreaPane(DockedLocation location) : this(location, Guid.NewGuid()) { }
        public DockAreaPane(DockedLocation location, Guid id) : base(id) { DockedLocation = location; }

        public DockedLocation DockedLocation { get; set; }
        public Guid DockedBefore { get; set; }
        public Point FloatingLocation { get; set; }
        public Size UnfilledSize { get; set; }
        /// <summary>The settings that this area's panes take where they set none themselves.</summary>
        public PaneSettings DefaultPaneSettings => Settings;

        internal UltraDockManager OwnerManager { get; set; }
    }

    public class DockablePanesCollection : IEnumerable
    {
        readonly List<DockablePaneBase> list = new List<DockablePaneBase>();
        readonly DockableGroupPane owner;

        internal DockablePanesCollection(DockableGroupPane owner) { this.owner = owner; }

        public int Count => list.Count;
        public DockablePaneBase this[int index] => list[index];
        public DockablePaneBase this[string key] => list.Find(p => p.Key == key) ?? throw new KeyNotFoundException("Key not found: " + key);
        public int IndexOf(DockablePaneBase pane) => list.IndexOf(pane);
        public bool Exists(string key) => list.Exists(p => p.Key == key);

        public int Add(DockablePaneBase pane) { pane.Parent = owner; list.Add(pane); owner.Manager?.OnLayoutChanged(); return list.Count - 1; }
        public void AddRange(DockablePaneBase[] panes) { foreach (var p in panes) { p.Parent = owner; list.Add(p); } owner.Manager?.OnLayoutChanged(); }
        public void Remove(DockablePaneBase pane) { if (list.Remove(pane)) { pane.Parent = null; owner.Manager?.OnLayoutChanged(); } }

        public IEnumerator GetEnumerator() => list.ToArray().GetEnumerator();
    }

    public class DockAreasCollection : IEnumerable
    {
        readonly List<DockAreaPane> list = new List<DockAreaPane>();
        readonly UltraDockManager manager;

        internal DockAreasCollection(UltraDockManager manager) { this.manager = manager; }

        public int Count => list.Count;
        public DockAreaPane this[int index] => list[index];
        public DockAreaPane this[string key] => list.Find(p => p.Key == key) ?? throw new KeyNotFoundException("Key not found: " + key);
        public int IndexOf(DockAreaPane pane) => list.IndexOf(pane);

        public int Add(DockAreaPane pane) { pane.OwnerManager = manager; list.Add(pane); manager.OnLayoutChanged(); return list.Count - 1; }
        public void AddRange(DockAreaPane[] panes) { foreach (var p in panes) { p.OwnerManager = manager; list.Add(p); } manager.OnLayoutChanged(); }
        public void Remove(DockAreaPane pane) { if (list.Remove(pane)) { pane.OwnerManager = null; manager.OnLayoutChanged(); } }

        public IEnumerator GetEnumerator() => list.ToArray().GetEnumerator();
    }

    /// <summary>All control panes of the manager, by key, index or the control they hold.</summary>
    public class DockableControlPanesCollection : IEnumerable
    {
        readonly UltraDockManager manager;
        internal DockableControlPanesCollection(UltraDockManager manager) { this.manager = manager; }

        List<DockableControlPane> All => manager.AllControlPanes();

        public int Count => All.Count;
        public DockableControlPane this[int index] => All[index];
        public DockableControlPane this[string key] => All.Find(p => p.Key == key) ?? throw new KeyNotFoundException("Key not found: " + key);
        public DockableControlPane this[Control control] => All.Find(p => p.Control == control) ?? throw new KeyNotFoundException("No pane holds the control " + control?.Name);
        public bool Exists(string key) => All.Exists(p => p.Key == key);

        public IEnumerator GetEnumerator() => All.ToArray().GetEnumerator();
    }

    public class PaneEventArgs : EventArgs
    {
        public PaneEventArgs(DockablePaneBase pane) { Pane = pane; }
        public DockablePaneBase Pane { get; }
    }

    public class PanesEventArgs : EventArgs
    {
        public PanesEventArgs(DockablePaneBase[] panes) { Panes = panes; }
        public DockablePaneBase[] Panes { get; }
    }

    public class ControlPaneEventArgs : EventArgs
    {
        public ControlPaneEventArgs(DockableControlPane pane) { Pane = pane; }
        public DockableControlPane Pane { get; }
    }

    public delegate void PaneEventHandler(object sender, PaneEventArgs e);
    public delegate void PanesEventHandler(object sender, PanesEventArgs e);
    public delegate void ControlPaneEventHandler(object sender, ControlPaneEventArgs e);
}
