// Stand-in for the Infragistics dock manager: UltraDockManager lays its panes out in the host control, each dock
// area docked to the side its DockedLocation names (the last one filling the rest), with splitters between areas and
// panes, tab groups as a TabControl, a caption with close and pin buttons, unpinned panes as buttons in the unpinned
// tab areas. It raises PaneDisplayed when a pane comes into view (its host shown and not covered by a sibling in
// front; not while its form closes or is disposed), AfterDockChange and AfterSplitterDrag, and SaveAsXML/LoadFromXML
// keep which panes are closed or unpinned, the sizes and the shown tabs. The designer's docking controls are only
// placeholders.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Windows.Forms;
using System.Xml;

namespace Infragistics.Win.UltraWinDock
{
    /// <summary>Base of the docking controls that the designer places; the manager builds its own at run time.</summary>
    public class DockControlBase : Panel
    {
        UltraDockManager owner;
        /// <summary>
        /// Setting Owner from designer code, where Runtime is still false, only records the control
        /// with the manager. Each rebuild then hides these designer-made controls, except the
        /// unpinned tab areas, and lays the panes out in controls the manager creates itself. In
        /// the library, the designer's docking areas and windows are themselves the controls that
        /// hold the panes.
        /// </summary>
        public UltraDockManager Owner { get => owner; set { owner = value; if (!Runtime) owner?.RegisterControl(this); } }
        internal bool Runtime { get; set; }
    }

    public class WindowDockingArea : DockControlBase { }
    public class DockableWindow : DockControlBase
    {
        public DockableControlPane Pane { get; internal set; }
    }
    /// <summary>
    /// An empty panel in this stub: no pane ever slides out of an unpinned tab here. In the
    /// library, unpinned panes fly out from their tabs.
    /// </summary>
    public class AutoHideControl : DockControlBase { }

    /// <summary>Holds a button for each unpinned pane of its side; a click pins the pane again.</summary>
    public class UnpinnedTabArea : DockControlBase
    {
        readonly FlowLayoutPanel flow;

        public UnpinnedTabArea()
        {
            flow = new FlowLayoutPanel { Dock = DockStyle.Fill, WrapContents = false, AutoScroll = false, Margin = Padding.Empty, Padding = Padding.Empty };
            Controls.Add(flow);
        }

        IEnumerable<Control> FlowControls() { foreach (Control c in flow.Controls) yield return c; }

        internal void ShowPanes(List<DockableControlPane> panes, UltraDockManager manager)
        {
            foreach (var old in new List<Control>(FlowControls())) old.Dispose();
            bool vertical = Dock == DockStyle.Left || Dock == DockStyle.Right;
            flow.FlowDirection = vertical ? FlowDirection.TopDown : FlowDirection.LeftToRight;
            foreach (var p in panes)
            {
                var pane = p;
                var b = new Button { Text = pane.Text, AutoSize = true, FlatStyle = FlatStyle.Flat, Margin = new Padding(1), Tag = pane };
                // A click pins the pane back into its dock area through UserPin, which also raises
                // AfterDockChange. The library instead shows the unpinned pane as a flyout and
                // leaves it unpinned.
                b.Click += (o, e) => BeginInvoke((MethodInvoker)(() => manager.UserPin(pane, true)));
                flow.Controls.Add(b);
            }
            if (panes.Count == 0) { if (vertical) Width = 0; else Height = 0; }
            else if (vertical) Width = 100; else Height = 26;
        }
    }

    public class UltraDockManager : Component, ISupportInitialize
    {
        int initCount;
        bool dirty, inView;
        Control host, hostParent;
        Form form;
        CancelEventArgs closing;
        readonly List<DockControlBase> controls = new List<DockControlBase>();
        readonly List<Control> built = new List<Control>();
        readonly HashSet<DockableControlPane> displayed = new HashSet<DockableControlPane>();
        readonly Dictionary<DockableControlPane, DockableWindow> windows = new Dictionary<DockableControlPane, DockableWindow>();

        public UltraDockManager()
        {
            DockAreas = new DockAreasCollection(this);
            ControlPanes = new DockableControlPanesCollection(this);
            DefaultPaneSettings = new PaneSettings();
        }

        public UltraDockManager(IContainer container) : this() { container?.Add(this); }

        public DockAreasCollection DockAreas { get; }
        public DockableControlPanesCollection ControlPanes { get; }
        public PaneSettings DefaultPaneSettings { get; }
        public DockAreaLayoutStyle LayoutStyle { get; set; }
        /// <summary>
        /// AnimationSpeed, CompressUnpinnedTabs, DragWindowStyle, ShowMaximizeButton,
        /// TextRenderingMode, UnpinnedTabStyle, WindowStyle and Enabled are only stored here, and
        /// no code in this stub reads them. For example, no maximize button is added to a caption
        /// whatever ShowMaximizeButton holds, while the library shows one when it is true.
        /// </summary>
        public AnimationSpeed AnimationSpeed { get; set; }
        public bool CompressUnpinnedTabs { get; set; } = true;
        public DragWindowStyle DragWindowStyle { get; set; }
        public bool ShowCloseButton { get; set; } = true;
        public bool ShowDisabledButtons { get; set; } = true;
        public bool ShowPinButton { get; set; } = true;
        public bool ShowMaximizeButton { get; set; }
        public TextRenderingMode TextRenderingMode { get; set; }
        public Infragistics.Win.UltraWinTabs.TabStyle UnpinnedTabStyle { get; set; }
        public Infragistics.Win.UltraWinTabs.TabStyle WindowStyle { get; set; }
        public bool Enabled { get; set; } = true;

        public Control HostControl
        {
            get => host;
            set
            {
                if (host != null) { host.HandleCreated -= HostHandleCreated; host.VisibleChanged -= HostVisibleChanged; host.ParentChanged -= HostParentChanged; }
                host = value;
                if (host != null) { host.HandleCreated += HostHandleCreated; host.VisibleChanged += HostVisibleChanged; host.ParentChanged += HostParentChanged; }
                HostParentChanged(null, EventArgs.Empty);
                WatchForm();
                OnLayoutChanged();
            }
        }

        public event PaneEventHandler AfterDockChange;
        public event PanesEventHandler AfterSplitterDrag;
        public event ControlPaneEventHandler PaneDisplayed;

        public void BeginInit() { initCount++; }
        public void EndInit() { if (initCount > 0) initCount--; if (initCount == 0) Rebuild(false); }

        internal void RegisterControl(DockControlBase c) { if (!controls.Contains(c)) controls.Add(c); }

        internal List<DockableControlPane> AllControlPanes()
        {
            var all = new List<DockableControlPane>();
            foreach (DockAreaPane a in DockAreas) Collect(a, all);
            return all;
        }

        static void Collect(DockableGroupPane g, List<DockableControlPane> all)
        {
            foreach (DockablePaneBase p in g.Panes)
            {
                if (p is DockableControlPane c) all.Add(c);
                else if (p is DockableGroupPane sub) Collect(sub, all);
            }
        }

        List<DockablePaneBase> AllPanes()
        {
            var all = new List<DockablePaneBase>();
            void Walk(DockableGroupPane g) { all.Add(g); foreach (DockablePaneBase p in g.Panes) { if (p is DockableGroupPane sub) Walk(sub); else all.Add(p); } }
            foreach (DockAreaPane a in DockAreas) Walk(a);
            return all;
        }

        internal bool IsDisplayed(DockablePaneBase pane)
        {
            if (pane is DockableControlPane c) return displayed.Contains(c);
            foreach (var d in displayed) for (DockablePaneBase p = d; p != null; p = p.Parent) if (p == pane) return true;
            return false;
        }

        // ---- model notifications ----

        internal void OnLayoutChanged() { dirty = true; if (initCount == 0) Rebuild(false); }
        internal void OnPaneTextChanged(DockablePaneBase pane) { if (initCount == 0 && pane is DockableControlPane c) UpdateText(c); }
        internal void OnShow(DockablePaneBase pane)
        {
            var cp = pane as DockableControlPane;
            if (cp != null && cp.Parent != null && cp.Parent.ChildPaneStyle == ChildPaneStyle.TabGroup) cp.Parent.SelectedTabIndexRaw = cp.Index;
            bool was = cp != null && displayed.Contains(cp);
            Rebuild(false);
            bool raisedByRebuild = !was && host != null && host.IsHandleCreated && host.Visible;
            if (cp != null && displayed.Contains(cp) && !raisedByRebuild) RaisePaneDisplayed(cp);
        }

        internal void OnTabSelected(DockableControlPane pane) { }

        void HostHandleCreated(object sender, EventArgs e) { if (dirty) Rebuild(false); CheckInView(); }
        void HostVisibleChanged(object sender, EventArgs e) => CheckInView();
        void ParentLayout(object sender, LayoutEventArgs e) => CheckInView();

        // the parent lays out again when a sibling is brought to the front
        void HostParentChanged(object sender, EventArgs e)
        {
            if (hostParent != null) hostParent.Layout -= ParentLayout;
            hostParent = host?.Parent;
            if (hostParent != null) hostParent.Layout += ParentLayout;
        }

        /// <summary>The host is in view when it is shown and no sibling in front of it covers it; coming into view announces its panes.</summary>
        void CheckInView()
        {
            WatchForm();
            bool now = host != null && host.IsHandleCreated && host.Visible && !Covered(host);
            if (now == inView) return;
            inView = now;
            if (now) foreach (var p in new List<DockableControlPane>(displayed)) RaisePaneDisplayed(p);
        }

        static bool Covered(Control c)
        {
            if (c.Parent == null) return false;
            foreach (Control s in c.Parent.Controls)
            {
                if (s == c) return false;
                if (s.Visible && s.Bounds.Contains(c.Bounds)) return true;
            }
            return false;
        }

        void RaisePaneDisplayed(DockableControlPane pane) { if (inView && !Closing()) PaneDisplayed?.Invoke(this, new ControlPaneEventArgs(pane)); }

        // a pane that comes into view while its form closes or is disposed is not displayed (the program has closed its connections then)
        void WatchForm()
        {
            var f = host?.FindForm();
            if (f == form) return;
            if (form != null) { form.Closing -= FormClosing; form.FormClosing -= FormClosing; form.VisibleChanged -= FormVisibleChanged; }
            form = f; closing = null;
            if (form != null) { form.Closing += FormClosing; form.FormClosing += FormClosing; form.VisibleChanged += FormVisibleChanged; }
        }

        void FormClosing(object sender, CancelEventArgs e) => closing = e;   // Closing, then FormClosing with its own answer
        void FormVisibleChanged(object sender, EventArgs e) { if (form.Visible) closing = null; }

        bool Closing()
        {
            if (closing != null && !closing.Cancel) return true;
            for (var c = host; c != null; c = c.Parent) if (c.Disposing || c.IsDisposed) return true;
            return false;
        }

        internal void UserClose(DockablePaneBase pane)
        {
            pane.Close();
            AfterDockChange?.Invoke(this, new PaneEventArgs(pane));
        }

        internal void UserPin(DockablePaneBase pane, bool pinned)
        {
            pane.Pinned = pinned;
            if (pinned && pane is DockableControlPane c && displayed.Contains(c)) RaisePaneDisplayed(c);
            AfterDockChange?.Invoke(this, new PaneEventArgs(pane));
        }

        void SplitterDragged(DockablePaneBase[] panes) => AfterSplitterDrag?.Invoke(this, new PanesEventArgs(panes));

        // ---- layout ----

        DefaultableBoolean Setting(DockablePaneBase p, Func<PaneSettings, DefaultableBoolean> get) => p.Resolve(get);

        UnpinnedTabArea UnpinnedArea(DockedLocation loc)
        {
            var dock = loc == DockedLocation.DockedLeft ? DockStyle.Left : loc == DockedLocation.DockedTop ? DockStyle.Top : loc == DockedLocation.DockedBottom ? DockStyle.Bottom : DockStyle.Right;
            foreach (var c in controls) if (c is UnpinnedTabArea u && u.Dock == dock && u.Parent == host) return u;
            return null;
        }

        /// <summary>Builds the panes' controls anew from the model; with raise, announces the panes newly shown.</summary>
        void Rebuild(bool raiseAll)
        {
            if (initCount > 0 || host == null) { dirty = true; return; }
            dirty = false;
            var before = new HashSet<DockableControlPane>(displayed);
            host.SuspendLayout();

            // the designer's docking controls stay in place, hidden; the panes move into the controls built here
            foreach (var c in controls)
                if (!(c is UnpinnedTabArea) && !c.Runtime) c.Visible = false;
            // the windows are kept for the next layout; what was built around them is disposed (Mono finalizes dropped controls badly)
            foreach (var w in windows.Values) w.Parent?.Controls.Remove(w);
            foreach (var c in built) { host.Controls.Remove(c); c.Dispose(); }
            built.Clear();
            displayed.Clear();

            var unpinned = new Dictionary<UnpinnedTabArea, List<DockableControlPane>>();
            foreach (var c in controls) if (c is UnpinnedTabArea u) unpinned[u] = new List<DockableControlPane>();

            var areas = new List<Tuple<DockAreaPane, Control>>();
            foreach (DockAreaPane area in DockAreas)
            {
                var content = BuildPane(area, area, unpinned);
                if (content != null) areas.Add(Tuple.Create(area, content));
            }

            bool fill = LayoutStyle != DockAreaLayoutStyle.Default;
            var order = new List<Control>();
            for (int i = 0; i < areas.Count; i++)
            {
                var area = areas[i].Item1;
                var wda = new WindowDockingArea { Runtime = true, Name = "WindowDockingArea_" + i };
                wda.Owner = this;
                var content = areas[i].Item2;
                content.Dock = DockStyle.Fill;
                wda.Controls.Add(content);
                bool last = i == areas.Count - 1;
                if (fill && last) { wda.Dock = DockStyle.Fill; order.Add(wda); continue; }
                var dock = DockOf(area.DockedLocation);
                wda.Dock = dock;
                if (dock == DockStyle.Left || dock == DockStyle.Right) wda.Width = Math.Max(40, area.Size.Width); else wda.Height = Math.Max(30, area.Size.Height);
                var splitter = new Splitter { Dock = dock, MinSize = 30, MinExtra = 30, BackColor = SystemColors.ControlDark };
                var a = area;
                splitter.SplitterMoved += (o, e) =>
                {
                    a.Size = (dock == DockStyle.Left || dock == DockStyle.Right) ? new Size(wda.Width, a.Size.Height) : new Size(a.Size.Width, wda.Height);
                    SplitterDragged(new DockablePaneBase[] { a });
                };
                order.Add(wda);
                order.Add(splitter);
            }
            // the control added last is docked first: add in reverse so the first area is the outermost
            for (int i = order.Count - 1; i >= 0; i--) { host.Controls.Add(order[i]); built.Add(order[i]); }
            foreach (var pair in unpinned) { pair.Key.ShowPanes(pair.Value, this); pair.Key.SendToBack(); }

            host.ResumeLayout(true);

            if (host.IsHandleCreated && host.Visible)
                foreach (var p in new List<DockableControlPane>(displayed))
                    if (raiseAll || !before.Contains(p)) RaisePaneDisplayed(p);
        }

        static DockStyle DockOf(DockedLocation loc)
        {
            switch (loc)
            {
                case DockedLocation.DockedLeft: return DockStyle.Left;
                case DockedLocation.DockedTop: return DockStyle.Top;
                case DockedLocation.DockedBottom: return DockStyle.Bottom;
                default: return DockStyle.Right;
            }
        }

        Control BuildPane(DockablePaneBase pane, DockAreaPane area, Dictionary<UnpinnedTabArea, List<DockableControlPane>> unpinned)
        {
            if (pane.Closed) return null;
            if (pane is DockableControlPane cp)
            {
                if (cp.Control == null) return null;
                if (!cp.Pinned)
                {
                    var u = UnpinnedArea(area.DockedLocation);
                    if (u != null) { unpinned[u].Add(cp); return null; }
                }
                displayed.Add(cp);
                return Window(cp, cp.Parent == null || cp.Parent.ChildPaneStyle != ChildPaneStyle.TabGroup);
            }

            var g = (DockableGroupPane)pane;
            var parts = new List<Tuple<DockablePaneBase, Control>>();
            var style = g.ChildPaneStyle;
            if (style == ChildPaneStyle.Default)
                style = g is DockAreaPane a && (a.DockedLocation == DockedLocation.DockedTop || a.DockedLocation == DockedLocation.DockedBottom) ? ChildPaneStyle.VerticalSplit : ChildPaneStyle.HorizontalSplit;

            if (style == ChildPaneStyle.TabGroup) return BuildTabs(g, area, unpinned);

            foreach (DockablePaneBase p in g.Panes)
            {
                var c = BuildPane(p, area, unpinned);
                if (c != null) parts.Add(Tuple.Create(p, c));
            }
            if (parts.Count == 0) return null;
            if (parts.Count == 1) return parts[0].Item2;
            // the designers place the panes of a group set to HorizontalSplit side by side too (their windows' bounds)
            bool sideBySide = style == ChildPaneStyle.VerticalSplit || g.ChildPaneStyle == ChildPaneStyle.HorizontalSplit;
            var box = new SplitBox(sideBySide);
            foreach (var part in parts)
                box.Add(part.Item2, Math.Max(1, sideBySide ? part.Item1.Size.Width : part.Item1.Size.Height));
            box.Dragged = () =>
            {
                var panes = new DockablePaneBase[parts.Count];
                for (int i = 0; i < parts.Count; i++)
                {
                    var p = parts[i].Item1;
                    var c = parts[i].Item2;
                    p.Size = sideBySide ? new Size(c.Width, p.Size.Height) : new Size(p.Size.Width, c.Height);
                    panes[i] = p;
                }
                SplitterDragged(panes);
            };
            return box;
        }

        Control BuildTabs(DockableGroupPane g, DockAreaPane area, Dictionary<UnpinnedTabArea, List<DockableControlPane>> unpinned)
        {
            var tabs = new TabControl { Alignment = TabAlignment.Bottom };
            var shown = new List<DockablePaneBase>();
            var contents = new List<Control>();
            foreach (DockablePaneBase p in g.Panes)
            {
                if (p.Closed) continue;
                if (p is DockableControlPane cp && (cp.Control == null || (!cp.Pinned && UnpinnedArea(area.DockedLocation) != null)))
                {
                    BuildPane(p, area, unpinned);
                    continue;
                }
                shown.Add(p);
            }
            if (shown.Count == 0) return null;
            int sel = 0;
            for (int i = 0; i < shown.Count; i++) if (shown[i].Index == g.SelectedTabIndex) sel = i;
            for (int i = 0; i < shown.Count; i++)
            {
                var page = new TabPage(shown[i].Text) { Tag = shown[i] };
                if (i == sel)
                {
                    var c = BuildPane(shown[i], area, unpinned);
                    if (c != null) { c.Dock = DockStyle.Fill; page.Controls.Add(c); }
                }
                tabs.TabPages.Add(page);
            }
            tabs.SelectedIndex = sel;
            var caption = CaptionBar(shown[sel], g);
            tabs.SelectedIndexChanged += (o, e) =>
            {
                var page = tabs.SelectedTab;
                if (page == null) return;
                var p = (DockablePaneBase)page.Tag;
                g.SelectedTabIndexRaw = p.Index;
                foreach (TabPage other in tabs.TabPages)
                    if (other != page) { foreach (var c in new List<Control>(ChildrenOf(other))) Discard(c); RemoveDisplayed((DockablePaneBase)other.Tag); }
                if (page.Controls.Count == 0)
                {
                    var c = BuildPane(p, area, unpinned);
                    if (c != null) { c.Dock = DockStyle.Fill; page.Controls.Add(c); }
                }
                if (caption != null) caption.Text = p.Text;
                if (p is DockableControlPane cp && displayed.Contains(cp)) RaisePaneDisplayed(cp);
            };
            if (caption == null) return tabs;
            var panel = new Panel();
            tabs.Dock = DockStyle.Fill;
            panel.Controls.Add(tabs);
            panel.Controls.Add(caption);
            return panel;
        }

        void RemoveDisplayed(DockablePaneBase p)
        {
            if (p is DockableControlPane c) displayed.Remove(c);
            else if (p is DockableGroupPane g) foreach (DockablePaneBase s in g.Panes) RemoveDisplayed(s);
        }

        DockableWindow Window(DockableControlPane pane, bool withCaption)
        {
            if (!windows.TryGetValue(pane, out var w) || w.IsDisposed)
            {
                w = new DockableWindow { Runtime = true, Pane = pane };
                w.Owner = this;
                windows[pane] = w;
            }
            var ctl = pane.Control;
            foreach (Control old in new List<Control>(ChildrenOf(w))) { w.Controls.Remove(old); if (old != ctl && !IsPaneControl(old)) old.Dispose(); }
            ctl.Dock = DockStyle.Fill;
            ctl.Visible = true;
            w.Controls.Add(ctl);
            if (withCaption)
            {
                var bar = CaptionBar(pane, pane);
                if (bar != null) w.Controls.Add(bar);
            }
            return w;
        }

        /// <summary>Takes a built control away: the pane windows in it are kept, the rest is disposed.</summary>
        void Discard(Control c)
        {
            c.Parent?.Controls.Remove(c);
            if (c is DockableWindow) return;
            foreach (var w in windows.Values) if (IsInside(w, c)) w.Parent.Controls.Remove(w);
            c.Dispose();
        }

        static bool IsInside(Control w, Control c) { for (var p = w.Parent; p != null; p = p.Parent) if (p == c) return true; return false; }

        static IEnumerable<Control> ChildrenOf(Control c) { foreach (Control x in c.Controls) yield return x; }

        bool IsPaneControl(Control c) => AllControlPanes().Exists(p => p.Control == c);

        /// <summary>The caption of a pane (or tab group): its text with the close and pin buttons that it allows.</summary>
        CaptionPanel CaptionBar(DockablePaneBase shownPane, DockablePaneBase settingsPane)
        {
            if (Setting(settingsPane, s => s.ShowCaption) == DefaultableBoolean.False) return null;
            var bar = new CaptionPanel
            {
                Text = shownPane.Text, Dock = DockStyle.Top, Height = 20,
                BackColor = SystemColors.ActiveCaption, ForeColor = SystemColors.ActiveCaptionText, Tag = settingsPane,
            };
            var ap = shownPane.Settings.Appearance;
            if (ap != null && !ap.BackColor.IsEmpty) bar.BackColor = ap.BackColor;
            if (ap != null && !ap.ForeColor.IsEmpty) bar.ForeColor = ap.ForeColor;

            var group = settingsPane as DockableGroupPane;
            DockablePaneBase Target() => group != null ? (DockablePaneBase)ShownTab(group) ?? group : settingsPane;

            if (ShowCloseButton && Setting(settingsPane, s => s.AllowClose) != DefaultableBoolean.False)
            {
                var close = CaptionButton("x", "Schließen");
                close.Click += (o, e) => bar.BeginInvoke((MethodInvoker)(() => UserClose(Target())));
                bar.Controls.Add(close);
            }
            var area = settingsPane.DockAreaPane;
            if (ShowPinButton && area != null && UnpinnedArea(area.DockedLocation) != null && Setting(settingsPane, s => s.AllowPin) != DefaultableBoolean.False)
            {
                var pin = CaptionButton("-", "Automatisch ausblenden");
                pin.Click += (o, e) => bar.BeginInvoke((MethodInvoker)(() => UserPin(Target(), false)));
                bar.Controls.Add(pin);
            }
            bar.DoubleClick += (o, e) =>
            {
                // Only ToggleAutoHide is acted on, and then only when an unpinned tab area exists
                // for the pane's side. Any other resolved action makes the double-click do nothing
                // in this stub, while the library carries out the action chosen.
                var action = settingsPane.Settings.DoubleClickAction != PaneDoubleClickAction.Default ? settingsPane.Settings.DoubleClickAction : DefaultPaneSettings.DoubleClickAction;
                if (action == PaneDoubleClickAction.ToggleAutoHide && area != null && UnpinnedArea(area.DockedLocation) != null)
                    bar.BeginInvoke((MethodInvoker)(() => UserPin(Target(), false)));
            };
            return bar;
        }

        static Label CaptionButton(string text, string tip)
        {
            return new Label { Text = text, Dock = DockStyle.Right, Width = 18, TextAlign = ContentAlignment.MiddleCenter, Cursor = Cursors.Hand, AccessibleRole = AccessibleRole.PushButton, AccessibleName = tip };
        }

        DockableControlPane ShownTab(DockableGroupPane g)
        {
            foreach (var d in displayed) if (d.Parent == g) return d;
            return null;
        }

        void UpdateText(DockableControlPane pane)
        {
            if (windows.TryGetValue(pane, out var w))
            {
                foreach (Control c in w.Controls) if (c is CaptionPanel l && l.Tag == pane) l.Text = pane.Text;
                for (Control c = w.Parent; c != null; c = c.Parent)
                {
                    if (c is TabPage tp && tp.Tag == pane) tp.Text = pane.Text;
                    if (c is Panel p) foreach (Control x in p.Controls) if (x is CaptionPanel l && l.Tag == pane.Parent && displayed.Contains(pane)) l.Text = pane.Text;
                }
            }
        }

        // ---- layout files ----

        public void SaveAsXML(string fileName)
        {
            using (var fs = new FileStream(fileName, FileMode.Create, FileAccess.Write)) SaveAsXML(fs);
        }

        /// <summary>Writes which panes are closed or unpinned, their sizes and the shown tab of each group.</summary>
        public void SaveAsXML(Stream stream)
        {
            var doc = new XmlDocument();
            var root = doc.CreateElement("DockManagerLayout");
            doc.AppendChild(root);
            var all = AllPanes();
            for (int i = 0; i < all.Count; i++)
            {
                var p = all[i];
                var e = doc.CreateElement(p is DockAreaPane ? "Area" : p is DockableGroupPane ? "Group" : "Pane");
                e.SetAttribute("index", i.ToString(CultureInfo.InvariantCulture));
                e.SetAttribute("id", p.Id.ToString());
                if (!string.IsNullOrEmpty(p.Key)) e.SetAttribute("key", p.Key);
                e.SetAttribute("closed", p.Closed ? "true" : "false");
                e.SetAttribute("pinned", p.Pinned ? "true" : "false");
                e.SetAttribute("width", p.Size.Width.ToString(CultureInfo.InvariantCulture));
                e.SetAttribute("height", p.Size.Height.ToString(CultureInfo.InvariantCulture));
                if (p is DockableGroupPane g) e.SetAttribute("selectedTab", g.SelectedTabIndex.ToString(CultureInfo.InvariantCulture));
                if (p is DockAreaPane a) e.SetAttribute("location", a.DockedLocation.ToString());
                root.AppendChild(e);
            }
            doc.Save(stream);
        }

        public void LoadFromXML(string fileName)
        {
            using (var fs = new FileStream(fileName, FileMode.Open, FileAccess.Read)) LoadFromXML(fs);
        }

        /// <summary>Restores a layout written by SaveAsXML (panes found by key, else by id); another file kind changes nothing.</summary>
        public void LoadFromXML(Stream stream)
        {
            var doc = new XmlDocument();
            doc.Load(stream);
            var root = doc.DocumentElement;
            if (root == null || root.Name != "DockManagerLayout") return;
            var all = AllPanes();
            initCount++;
            try
            {
                foreach (XmlElement e in root.ChildNodes)
                {
                    DockablePaneBase p = null;
                    var key = e.GetAttribute("key");
                    if (!string.IsNullOrEmpty(key)) p = all.Find(x => x.Key == key);
                    Guid id;
                    if (p == null && Guid.TryParse(e.GetAttribute("id"), out id) && id != Guid.Empty) p = all.Find(x => x.Id == id);
                    if (p == null) continue;
                    p.ClosedRaw = e.GetAttribute("closed") == "true";
                    p.UnpinnedRaw = e.GetAttribute("pinned") == "false";
                    int w, h, t;
                    if (int.TryParse(e.GetAttribute("width"), NumberStyles.Integer, CultureInfo.InvariantCulture, out w) &&
                        int.TryParse(e.GetAttribute("height"), NumberStyles.Integer, CultureInfo.InvariantCulture, out h)) p.Size = new Size(w, h);
                    if (p is DockableGroupPane g && int.TryParse(e.GetAttribute("selectedTab"), NumberStyles.Integer, CultureInfo.InvariantCulture, out t)) g.SelectedTabIndexRaw = t;
                }
            }
            finally { initCount--; }
            if (initCount == 0) Rebuild(true);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) HostControl = null;
            base.Dispose(disposing);
        }
    }

    /// <summary>A pane's caption: its text on the left, the buttons docked on the right.</summary>
    sealed class CaptionPanel : Panel
    {
        readonly Label label = new Label { Dock = DockStyle.Fill, TextAlign = ContentAlignment.MiddleLeft, AutoEllipsis = true };

        public CaptionPanel()
        {
            Controls.Add(label);
            label.DoubleClick += (o, e) => OnDoubleClick(e);
        }

        public override string Text { get => label.Text; set => label.Text = value; }

        protected override void OnControlAdded(ControlEventArgs e) { base.OnControlAdded(e); label.BringToFront(); }
    }

    /// <summary>Lays its controls out side by side or stacked, in proportion to their weights; the gaps can be dragged.</summary>
    sealed class SplitBox : Panel
    {
        const int Gap = 4;
        readonly bool sideBySide;
        readonly List<Control> items = new List<Control>();
        readonly List<double> weights = new List<double>();
        int dragIndex = -1, dragStart;
        public Action Dragged;

        public SplitBox(bool sideBySide)
        {
            this.sideBySide = sideBySide;
            Cursor = sideBySide ? Cursors.VSplit : Cursors.HSplit;
        }

        public void Add(Control c, double weight)
        {
            c.Dock = DockStyle.None;
            c.Cursor = Cursors.Default;
            items.Add(c);
            weights.Add(weight);
            Controls.Add(c);
        }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            if (items.Count == 0) return;
            int full = sideBySide ? ClientSize.Width : ClientSize.Height;
            int available = Math.Max(0, full - Gap * (items.Count - 1));
            double sum = 0;
            foreach (var w in weights) sum += w;
            int pos = 0;
            for (int i = 0; i < items.Count; i++)
            {
                int len = i == items.Count - 1 ? Math.Max(0, full - pos) : (int)Math.Round(available * weights[i] / sum);
                items[i].Bounds = sideBySide ? new Rectangle(pos, 0, len, ClientSize.Height) : new Rectangle(0, pos, ClientSize.Width, len);
                pos += len + Gap;
            }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            int p = sideBySide ? e.X : e.Y;
            for (int i = 0; i < items.Count - 1; i++)
            {
                int end = sideBySide ? items[i].Right : items[i].Bottom;
                if (p >= end && p <= end + Gap) { dragIndex = i; dragStart = p; Capture = true; return; }
            }
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (dragIndex < 0) return;
            int p = sideBySide ? e.X : e.Y;
            var a = items[dragIndex];
            var b = items[dragIndex + 1];
            int aLen = sideBySide ? a.Width : a.Height, bLen = sideBySide ? b.Width : b.Height;
            int delta = Math.Max(20 - aLen, Math.Min(bLen - 20, p - dragStart));
            if (delta == 0) return;
            double pair = weights[dragIndex] + weights[dragIndex + 1];
            weights[dragIndex] = pair * (aLen + delta) / (aLen + bLen);
            weights[dragIndex + 1] = pair - weights[dragIndex];
            dragStart += delta;
            PerformLayout();
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (dragIndex < 0) return;
            dragIndex = -1;
            Capture = false;
            Dragged?.Invoke();
        }
    }
}
