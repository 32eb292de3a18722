// Stand-in for the Infragistics toolbars: UltraToolbarsManager and its dock areas. It shows the ribbon (a MenuStrip
// of tab headers with the application menu as "Datei", over a ToolStrip of the selected tab's groups) and the toolbars
// (one ToolStrip each) in its dock areas, popup menus as drop-downs and SetContextMenuUltra as a context menu of the
// popup's tools; it raises ToolClick (with the tool's Key), ToolDoubleClick, ToolValueChanged, BeforeToolDropdown,
// AfterToolCloseup and ToolbarModified when the user acts, and saves/loads what the user can change as XML.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using System.Xml;

namespace Infragistics.Win.UltraWinToolbars
{
    public class UltraToolbarsDockArea : Control
    {
        DockedPosition dockedPosition;
        UltraToolbarsManager manager;

        public UltraToolbarsDockArea() { Dock = DockStyle.Top; }

        public DockedPosition DockedPosition
        {
            get => dockedPosition;
            set
            {
                dockedPosition = value;
                switch (value)
                {
                    case DockedPosition.Left: Dock = DockStyle.Left; break;
                    case DockedPosition.Right: Dock = DockStyle.Right; break;
                    case DockedPosition.Bottom: Dock = DockStyle.Bottom; break;
                    case DockedPosition.Top: Dock = DockStyle.Top; break;
                    default: Dock = DockStyle.None; break;
                }
            }
        }

        public UltraToolbarsManager ToolbarsManager
        {
            get => manager;
            set { manager?.UnregisterDockArea(this); manager = value; manager?.RegisterDockArea(this); }
        }

        public int InitialResizeAreaExtent { get; set; }
    }

    public class UltraToolbarsManager : Component, ISupportInitialize
    {
        enum Place { Toolbar, Ribbon, Menu }

        int initCount;
        bool dirty, built, visible = true, loading, rebuildPosted;
        Control container;
        readonly List<UltraToolbarsDockArea> dockAreas = new List<UltraToolbarsDockArea>();
        readonly List<ToolStrip> strips = new List<ToolStrip>();
        readonly Dictionary<Control, ContextMenuStrip> contextMenus = new Dictionary<Control, ContextMenuStrip>();
        readonly Dictionary<ToolBase, ToolStripControlHost> hosts = new Dictionary<ToolBase, ToolStripControlHost>();

        public UltraToolbarsManager()
        {
            Tools = new RootToolsCollection(this);
            Toolbars = new UltraToolbarsCollection(this);
            Ribbon = new Ribbon(this);
            EventManager = new ToolbarsEventManager();
        }

        public UltraToolbarsManager(IContainer container) : this() { container?.Add(this); }

        public RootToolsCollection Tools { get; }
        public UltraToolbarsCollection Toolbars { get; }
        public Ribbon Ribbon { get; }
        public ToolbarsEventManager EventManager { get; }
        /// <summary>The tool that the user last clicked, changed or dropped down.</summary>
        public ToolBase ActiveTool { get; private set; }

        public Control DockWithinContainer
        {
            get => container;
            set
            {
                if (container != null) container.HandleCreated -= ContainerHandleCreated;
                container = value;
                if (container != null) container.HandleCreated += ContainerHandleCreated;
            }
        }

        public Type DockWithinContainerBaseType { get; set; }
        public bool Visible { get => visible; set { if (visible != value) { visible = value; OnStructureChanged(); } } }
        public bool HideToolbars { get; set; }
        public ToolbarStyle Style { get; set; }
        public Appearance Appearance { get; set; }
        public Appearance DockAreaAppearance { get; set; }
        public Appearance MenuSettingsAppearance { get; set; }
        public int DesignerFlags { get; set; }
        public bool Office2007UICompatibility { get; set; } = true;
        public RuntimeCustomizationOptions RuntimeCustomizationOptions { get; set; } = RuntimeCustomizationOptions.AllowAll;
        public string SettingsKey { get; set; }
        public int ShowFullMenusDelay { get; set; }
        public bool ShowQuickCustomizeButton { get; set; } = true;
        public DefaultableBoolean AlwaysShowMenusExpanded { get; set; }
        public DefaultableBoolean ShowToolTips { get; set; }
        public ImageList ImageListSmall { get; set; }
        public ImageList ImageListLarge { get; set; }

        public event ToolClickEventHandler ToolClick;
        public event ToolEventHandler ToolDoubleClick;
        public event ToolEventHandler ToolValueChanged;
        public event ToolbarModifiedEventHandler ToolbarModified;
        public event BeforeToolDropdownEventHandler BeforeToolDropdown;
        public event ToolDropdownEventHandler AfterToolCloseup;

        public void BeginInit() { initCount++; }

        public void EndInit()
        {
            if (initCount > 0) initCount--;
            if (initCount == 0) BuildUI();
        }

        /// <summary>Shows the tools of the popup menu tool with this key as the control's context menu.</summary>
        public void SetContextMenuUltra(Control control, string popupMenuKey)
        {
            if (control == null) return;
            if (contextMenus.TryGetValue(control, out var old))
            {
                if (control.ContextMenuStrip == old) control.ContextMenuStrip = null;
                contextMenus.Remove(control);
            }
            if (string.IsNullOrEmpty(popupMenuKey)) return;

            var cms = new ContextMenuStrip();
            cms.Items.Add(Placeholder());
            cms.Opening += (s, e) =>
            {
                var popup = Tools.Find(popupMenuKey) as PopupMenuTool;
                if (popup == null || !popup.SharedProps.Enabled) { e.Cancel = true; return; }
                if (!RaiseBeforeToolDropdown(popup)) { e.Cancel = true; return; }
                Populate(cms.Items, popup.Tools, Place.Menu);
                e.Cancel = !HasAvailable(cms.Items);
            };
            cms.Closed += (s, e) =>
            {
                var popup = Tools.Find(popupMenuKey);
                if (popup != null) RaiseAfterToolCloseup(popup);
            };
            contextMenus[control] = cms;
            control.ContextMenuStrip = cms;
        }

        // ---- events ----

        internal void RaiseToolClick(ToolBase tool)
        {
            if (!EventManager.AllEventsEnabled || initCount > 0 || loading) return;
            ActiveTool = tool;
            ToolClick?.Invoke(this, new ToolClickEventArgs(tool, null));
        }

        internal void RaiseToolDoubleClick(ToolBase tool)
        {
            if (!EventManager.AllEventsEnabled || initCount > 0) return;
            ActiveTool = tool;
            ToolDoubleClick?.Invoke(this, new ToolEventArgs(tool));
        }

        internal void RaiseToolValueChanged(ToolBase tool)
        {
            if (!EventManager.AllEventsEnabled || initCount > 0 || loading) return;
            ToolValueChanged?.Invoke(this, new ToolEventArgs(tool));
        }

        internal void RaiseToolbarModified(UltraToolbar toolbar, ToolbarModifiedType type = ToolbarModifiedType.Visibility)
        {
            if (!EventManager.AllEventsEnabled || initCount > 0 || loading) return;
            ToolbarModified?.Invoke(this, new ToolbarModifiedEventArgs(toolbar, type));
        }

        bool RaiseBeforeToolDropdown(ToolBase tool)
        {
            ActiveTool = tool;
            if (!EventManager.AllEventsEnabled) return true;
            var e = new BeforeToolDropdownEventArgs(tool);
            BeforeToolDropdown?.Invoke(this, e);
            return !e.Cancel;
        }

        void RaiseAfterToolCloseup(ToolBase tool)
        {
            if (!EventManager.AllEventsEnabled) return;
            AfterToolCloseup?.Invoke(this, new ToolDropdownEventArgs(tool));
        }

        // ---- model changes ----

        internal void RegisterDockArea(UltraToolbarsDockArea area)
        {
            if (dockAreas.Contains(area)) return;
            dockAreas.Add(area);
            area.HandleCreated += ContainerHandleCreated;
            OnStructureChanged();
        }

        internal void UnregisterDockArea(UltraToolbarsDockArea area) { dockAreas.Remove(area); area.HandleCreated -= ContainerHandleCreated; }

        /// <summary>Shows a change of toolbars, groups or tabs; built once the current message is done, so that a
        /// handler of a tool's click may change them, and many changes in a row build once.</summary>
        internal void OnStructureChanged()
        {
            dirty = true;
            if (initCount > 0 || !built || rebuildPosted) return;
            var host = HostContainer;
            if (host == null || !host.IsHandleCreated) return;
            rebuildPosted = true;
            host.BeginInvoke((MethodInvoker)(() => { rebuildPosted = false; if (dirty && initCount == 0) BuildUI(); }));
        }

        internal void OnToolChanged(ToolBase tool)
        {
            if (initCount > 0 || !built) return;
            foreach (var s in strips) RefreshItems(s.Items);
        }

        /// <summary>A removed root tool leaves every toolbar, group and menu.</summary>
        internal void RemoveInstances(string key)
        {
            foreach (UltraToolbar t in Toolbars) t.Tools.RemoveKey(key);
            foreach (RibbonTab tab in Ribbon.Tabs)
                foreach (RibbonGroup g in tab.Groups) g.Tools.RemoveKey(key);
            Ribbon.ApplicationMenu.ToolAreaLeft.Tools.RemoveKey(key);
            Ribbon.ApplicationMenu.ToolAreaRight.Tools.RemoveKey(key);
            Ribbon.ApplicationMenu2010.NavigationMenu.Tools.RemoveKey(key);
            Ribbon.QuickAccessToolbar.Tools.RemoveKey(key);
            Ribbon.TabItemToolbar.Tools.RemoveKey(key);
            foreach (ToolBase t in Tools) if (t is PopupMenuTool p) p.Tools.RemoveKey(key);
            foreach (var h in new List<ToolBase>(hosts.Keys)) if (h.Key == key) hosts.Remove(h);
        }

        void ContainerHandleCreated(object sender, EventArgs e) { if (initCount == 0 && (dirty || !built)) BuildUI(); }

        // ---- showing ----

        Control HostContainer => container ?? dockAreas.Find(a => a.Parent != null)?.Parent;

        UltraToolbarsDockArea Area(DockedPosition pos)
        {
            var a = dockAreas.Find(d => d.DockedPosition == pos);
            if (a == null && pos == DockedPosition.Top && HostContainer != null)
            {
                a = new UltraToolbarsDockArea { DockedPosition = DockedPosition.Top, Name = "_Toolbars_Dock_Area_Top" };
                dockAreas.Add(a);
                HostContainer.Controls.Add(a);
            }
            return a;
        }

        void BuildUI()
        {
            var host = HostContainer;
            if (host == null || !(host.IsHandleCreated || dockAreas.Exists(a => a.IsHandleCreated))) { dirty = true; return; }
            dirty = false;
            built = true;

            foreach (var s in strips)
            {
                s.Parent?.Controls.Remove(s);
                DisposeItems(s.Items);
                s.ContextMenuStrip?.Dispose();
                s.Dispose();
            }
            strips.Clear();

            var byArea = new Dictionary<UltraToolbarsDockArea, List<ToolStrip>>();
            foreach (var a in dockAreas) byArea[a] = new List<ToolStrip>();

            if (visible && Ribbon.Visible)
            {
                var top = Area(DockedPosition.Top);
                if (top != null)
                {
                    if (!byArea.ContainsKey(top)) byArea[top] = new List<ToolStrip>();
                    byArea[top].Add(BuildRibbonTabRow());
                    byArea[top].Add(BuildRibbonGroupRow());
                }
            }

            if (visible)
            {
                var bars = new List<UltraToolbar>();
                foreach (UltraToolbar t in Toolbars) if (t.Visible) bars.Add(t);
                bars.Sort((x, y) => x.DockedRow != y.DockedRow ? x.DockedRow.CompareTo(y.DockedRow) : x.DockedColumn.CompareTo(y.DockedColumn));
                foreach (var bar in bars)
                {
                    // A toolbar with no dock area for its position goes into the top area. That
                    // includes a floating toolbar, unless a Floating area is registered. The
                    // library instead shows a floating toolbar in a window of its own.
                    var area = Area(bar.DockedPosition) ?? Area(DockedPosition.Top);
                    if (area == null) continue;
                    if (!byArea.ContainsKey(area)) byArea[area] = new List<ToolStrip>();
                    byArea[area].Add(BuildToolbar(bar, area.DockedPosition == DockedPosition.Left || area.DockedPosition == DockedPosition.Right));
                }
            }

            foreach (var pair in byArea)
            {
                var area = pair.Key;
                var list = pair.Value;
                area.SuspendLayout();
                bool vertical = area.DockedPosition == DockedPosition.Left || area.DockedPosition == DockedPosition.Right;
                int extent = 0;
                // the strip added last is docked first, so the first strip ends up outermost
                for (int i = list.Count - 1; i >= 0; i--)
                {
                    var s = list[i];
                    s.Dock = area.DockedPosition == DockedPosition.Bottom ? DockStyle.Bottom : vertical ? (area.DockedPosition == DockedPosition.Left ? DockStyle.Left : DockStyle.Right) : DockStyle.Top;
                    area.Controls.Add(s);
                    if (!vertical) FitHeight(s);
                    extent += vertical ? s.PreferredSize.Width : s.Height;
                }
                if (DockAreaAppearance != null && !DockAreaAppearance.BackColor.IsEmpty) area.BackColor = DockAreaAppearance.BackColor;
                // at least 1: Mono's X11 windows are never 0 wide or high, and a later layout (even a finalizer's, at exit) would move the area again
                if (vertical) area.Width = Math.Max(extent, 1); else area.Height = Math.Max(extent, 1);
                area.ResumeLayout(true);
            }
        }

        /// <summary>Makes a horizontal strip as tall as its tallest item (large ribbon tools stand above their text).</summary>
        static void FitHeight(ToolStrip s)
        {
            int h = 0;
            foreach (ToolStripItem i in s.Items)
                if (i.Available) h = Math.Max(h, i.GetPreferredSize(Size.Empty).Height + i.Margin.Vertical);
            h += s.Padding.Vertical + 2;
            if (h > s.PreferredSize.Height) { s.AutoSize = false; s.Height = h; }
            else s.Height = s.PreferredSize.Height;
        }

        ToolStrip NewStrip()
        {
            var s = new ToolStrip { GripStyle = ToolStripGripStyle.Hidden, Stretch = true, CanOverflow = true, ShowItemToolTips = true };
            strips.Add(s);
            return s;
        }

        ToolStrip BuildToolbar(UltraToolbar bar, bool vertical)
        {
            var s = NewStrip();
            s.Tag = bar;
            s.Text = bar.Text;
            if (vertical) s.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow;
            Populate(s.Items, bar.Tools, Place.Toolbar);
            if (RuntimeCustomizationOptions != RuntimeCustomizationOptions.None && bar.Settings.AllowCustomize != DefaultableBoolean.False)
            {
                s.AllowItemReorder = true;
                s.LayoutCompleted += (o, e) => CheckReorder(s, bar);
                s.ContextMenuStrip = CustomizeMenu();
            }
            return s;
        }

        /// <summary>After the user moved tools on a toolbar (Alt+drag), the toolbar keeps the new order.</summary>
        void CheckReorder(ToolStrip s, UltraToolbar bar)
        {
            var shown = new List<string>();
            foreach (ToolStripItem i in s.Items) if (!(i is ToolStripSeparator) && ToolOf(i) is ToolBase t) shown.Add(t.Key);
            var model = new List<string>();
            foreach (ToolBase t in bar.Tools) model.Add(t.Key);
            if (shown.Count != model.Count || shown.TrueForAll(k => model.IndexOf(k) == shown.IndexOf(k))) return;
            s.BeginInvoke((MethodInvoker)(() =>
            {
                bar.Tools.Reorder(shown);
                RaiseToolbarModified(bar, ToolbarModifiedType.ToolOrder);
            }));
        }

        /// <summary>The menu of a toolbar strip: show or hide each toolbar.</summary>
        ContextMenuStrip CustomizeMenu()
        {
            var cms = new ContextMenuStrip();
            cms.Items.Add(Placeholder());
            cms.Opening += (o, e) =>
            {
                DisposeItems(cms.Items);
                foreach (UltraToolbar t in Toolbars)
                {
                    if (!t.ShowInToolbarList || t.Settings.AllowHiding == DefaultableBoolean.False) continue;
                    var bar = t;
                    var mi = new ToolStripMenuItem(bar.Text) { Checked = bar.Visible };
                    mi.Click += (a, b) => bar.Visible = !bar.Visible;
                    cms.Items.Add(mi);
                }
                e.Cancel = cms.Items.Count == 0;
            };
            return cms;
        }

        MenuStrip BuildRibbonTabRow()
        {
            var row = new MenuStrip { GripStyle = ToolStripGripStyle.Hidden, ShowItemToolTips = true };
            strips.Add(row);

            var file = new ToolStripMenuItem(string.IsNullOrEmpty(Ribbon.FileMenuButtonCaption) ? "Datei" : Ribbon.FileMenuButtonCaption);
            file.DropDownItems.Add(Placeholder());
            file.DropDownOpening += (o, e) =>
            {
                var left = Ribbon.ApplicationMenu.ToolAreaLeft.Tools.ToList();
                left.AddRange(Ribbon.ApplicationMenu2010.NavigationMenu.Tools.ToList());
                Populate(file.DropDownItems, left, Place.Menu);
                var right = Ribbon.ApplicationMenu.ToolAreaRight.Tools.ToList();
                if (right.Count > 0 && left.Count > 0) file.DropDownItems.Add(new ToolStripSeparator());
                foreach (var t in right) AddItem(file.DropDownItems, t, Place.Menu, ToolDisplayStyle.DefaultForToolType);
            };
            row.Items.Add(file);

            foreach (ToolBase t in Ribbon.QuickAccessToolbar.Tools) AddItem(row.Items, t, Place.Toolbar, Ribbon.QuickAccessToolbar.Settings.ToolDisplayStyle);

            var selected = Ribbon.SelectedTab;
            foreach (RibbonTab tab in Ribbon.Tabs)
            {
                var t = tab;
                var mi = new ToolStripMenuItem(t.Caption) { Available = t.Visible, Tag = t };
                if (t == selected) { mi.Font = new Font(mi.Font, FontStyle.Bold); mi.BackColor = SystemColors.ControlLightLight; }
                mi.Click += (o, e) => { if (Ribbon.SelectedTab != t) Ribbon.SelectedTab = t; };
                row.Items.Add(mi);
            }

            foreach (ToolBase t in Ribbon.TabItemToolbar.Tools)
            {
                var item = AddItem(row.Items, t, Place.Toolbar, ToolDisplayStyle.DefaultForToolType);
                item.Alignment = ToolStripItemAlignment.Right;
            }
            return row;
        }

        ToolStrip BuildRibbonGroupRow()
        {
            var s = NewStrip();
            s.ImageScalingSize = new Size(32, 32);
            var tab = Ribbon.SelectedTab;
            if (tab == null) return s;
            bool first = true;
            foreach (RibbonGroup g in tab.Groups)
            {
                if (!g.Visible) continue;
                if (!first) s.Items.Add(new ToolStripSeparator());
                first = false;
                var caption = new ToolStripLabel(g.Caption) { ForeColor = SystemColors.GrayText, Font = new Font(SystemFonts.DefaultFont.FontFamily, 7f), TextImageRelation = TextImageRelation.Overlay };
                caption.TextAlign = ContentAlignment.BottomCenter;
                s.Items.Add(caption);
                foreach (ToolBase t in g.Tools) AddItem(s.Items, t, Place.Ribbon, ToolDisplayStyle.DefaultForToolType, true);
            }
            return s;
        }

        static ToolStripItem Placeholder() => new ToolStripMenuItem(" ") { Available = false, Enabled = false };

        static bool HasAvailable(ToolStripItemCollection items)
        {
            foreach (ToolStripItem i in items) if (i.Available && !(i is ToolStripSeparator)) return true;
            return false;
        }

        /// <summary>Empties an item list and disposes the items with their drop-downs (Mono finalizes dropped drop-downs badly), but not the hosts of container tools.</summary>
        void DisposeItems(ToolStripItemCollection items)
        {
            var old = new List<ToolStripItem>();
            foreach (ToolStripItem i in items) old.Add(i);
            items.Clear();
            foreach (var i in old)
            {
                if (i is ToolStripControlHost h && hosts.ContainsValue(h)) continue;
                if (i is ToolStripDropDownItem dd && dd.HasDropDownItems) { DisposeItems(dd.DropDownItems); dd.DropDown.Dispose(); }   // Mono's item keeps its drop-down
                i.Dispose();
            }
        }

        /// <summary>Disposes the drop-downs of the items (their strip goes with its dock area).</summary>
        static void DisposeDropDowns(ToolStripItemCollection items)
        {
            foreach (ToolStripItem i in items)
                if (i is ToolStripDropDownItem dd && dd.HasDropDownItems) { DisposeDropDowns(dd.DropDownItems); dd.DropDown.Dispose(); }
        }

        void Populate(ToolStripItemCollection items, IEnumerable<ToolBase> tools, Place place)
        {
            DisposeItems(items);
            foreach (var t in tools) AddItem(items, t, place, ToolDisplayStyle.DefaultForToolType);
            if (items.Count == 0) items.Add(Placeholder());
        }

        void Populate(ToolStripItemCollection items, ToolsCollection tools, Place place) => Populate(items, tools.ToList(), place);

        ToolStripItem AddItem(ToolStripItemCollection items, ToolBase tool, Place place, ToolDisplayStyle style, bool groupStart = false)
        {
            if (tool.InstanceProps.IsFirstInGroup && items.Count > 0 && !groupStart)
                items.Add(new ToolStripSeparator { Tag = new ItemTag { Tool = tool, IsSeparator = true } });
            var item = CreateItem(tool, place, style);
            Apply(item);
            items.Add(item);
            return item;
        }

        /// <summary>What an item shows: the tool, where it stands and the display style of that place.</summary>
        sealed class ItemTag
        {
            public ToolBase Tool; public Place Place; public ToolDisplayStyle Style; public bool IsSeparator;
        }

        static ToolBase ToolOf(ToolStripItem item) => (item.Tag as ItemTag)?.Tool;

        ToolStripItem CreateItem(ToolBase tool, Place place, ToolDisplayStyle style)
        {
            ToolStripItem item;
            switch (tool)
            {
                case PopupMenuTool popup:
                    {
                        ToolStripDropDownItem dd = place == Place.Menu ? new ToolStripMenuItem() : new ToolStripDropDownButton();
                        dd.DropDownItems.Add(Placeholder());
                        dd.DropDownOpening += (o, e) =>
                        {
                            if (!RaiseBeforeToolDropdown(popup)) { DisposeItems(dd.DropDownItems); dd.DropDownItems.Add(Placeholder()); return; }
                            Populate(dd.DropDownItems, popup.Tools, Place.Menu);
                        };
                        dd.DropDownClosed += (o, e) => RaiseAfterToolCloseup(popup);
                        item = dd;
                        break;
                    }
                case ComboBoxTool combo:
                    item = new ToolStripControlHost(new EditBox(this, combo));
                    break;
                case MaskedEditToolBase masked:
                    item = new ToolStripControlHost(new EditBox(this, masked));
                    break;
                case ControlContainerTool cc:
                    {
                        var root = cc.RootTool;
                        var ctl = cc.Control;
                        if (ctl == null) { item = new ToolStripLabel(); break; }
                        if (!hosts.TryGetValue(root, out var host) || host.IsDisposed || host.Control != ctl)
                        {
                            host = new ToolStripControlHost(ctl);
                            hosts[root] = host;
                        }
                        host.Owner?.Items.Remove(host);
                        item = host;
                        break;
                    }
                default:
                    if (place == Place.Menu) item = new ToolStripMenuItem();
                    else
                    {
                        var b = new ToolStripButton { DoubleClickEnabled = true };
                        b.DoubleClick += (o, e) => RaiseToolDoubleClick(tool);
                        item = b;
                    }
                    item.Click += (o, e) => OnItemClick(tool);
                    break;
            }
            // Not finalized: Mono's finalizer disposes the hosted control and lays out its strip after the display is closed; the control goes with its form.
            if (item is ToolStripControlHost) GC.SuppressFinalize(item);
            item.Tag = new ItemTag { Tool = tool, Place = place, Style = style };
            item.AccessibleName = tool.Key;
            return item;
        }

        void OnItemClick(ToolBase tool)
        {
            if (!tool.SharedProps.Enabled) return;
            if (tool is StateButtonTool sb) sb.Checked = !sb.Checked;
            else RaiseToolClick(tool);
        }

        void RefreshItems(ToolStripItemCollection items)
        {
            foreach (ToolStripItem i in items)
            {
                Apply(i);
                if (i is ToolStripDropDownItem dd && dd.HasDropDownItems) RefreshItems(dd.DropDownItems);
            }
        }

        static Image ImageOf(Appearance a)
        {
            // An Appearance.Image given as an index or key into ImageListSmall or ImageListLarge
            // is neither an Image nor an Icon, so it gives null and the item shows no image. The
            // library looks such a value up in the manager's image list.
            var img = a?.Image;
            if (img is Image i) return i;
            if (img is Icon ic) return ic.ToBitmap();
            return null;
        }

        /// <summary>Shows the tool's shared and instance properties on its item.</summary>
        void Apply(ToolStripItem item)
        {
            if (!(item.Tag is ItemTag info)) return;
            var tool = info.Tool;
            if (info.IsSeparator) { item.Available = tool.VisibleResolved; return; }
            var sp = tool.SharedProps;
            string caption = tool.CaptionResolved;
            bool large = info.Place == Place.Ribbon && (tool.InstanceProps.PreferredSizeOnRibbon == RibbonToolSize.Large || tool.InstanceProps.MinimumSizeOnRibbon == RibbonToolSize.Large);
            var image = large ? ImageOf(sp.AppearancesLarge.AppearanceIfSet) ?? ImageOf(sp.AppearancesSmall.AppearanceIfSet) : ImageOf(sp.AppearancesSmall.AppearanceIfSet) ?? ImageOf(sp.AppearancesLarge.AppearanceIfSet);

            item.Available = tool.VisibleResolved;
            item.Enabled = sp.Enabled;
            item.ToolTipText = string.IsNullOrEmpty(sp.ToolTipText) ? caption.Replace("&", "") : sp.ToolTipText;

            if (item is ToolStripControlHost h)
            {
                if (h.Control is EditBox eb) eb.ShowTool();
                return;
            }

            item.Text = caption;
            item.Image = image;
            var style = sp.DisplayStyle != ToolDisplayStyle.DefaultForToolType ? sp.DisplayStyle : info.Style;
            if (info.Place == Place.Menu || image == null) item.DisplayStyle = image == null ? ToolStripItemDisplayStyle.Text : ToolStripItemDisplayStyle.ImageAndText;
            else if (info.Place == Place.Ribbon) item.DisplayStyle = style == ToolDisplayStyle.ImageOnlyOnToolbars && !large ? ToolStripItemDisplayStyle.Image : ToolStripItemDisplayStyle.ImageAndText;
            else if (style == ToolDisplayStyle.TextOnlyAlways) item.DisplayStyle = ToolStripItemDisplayStyle.Text;
            else if (style == ToolDisplayStyle.ImageAndText) item.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText;
            else item.DisplayStyle = ToolStripItemDisplayStyle.Image;
            if (large) { item.TextImageRelation = TextImageRelation.ImageAboveText; item.ImageScaling = ToolStripItemImageScaling.None; }
            else if (info.Place == Place.Ribbon) item.ImageScaling = ToolStripItemImageScaling.None;

            if (tool is StateButtonTool st)
            {
                if (item is ToolStripButton b) b.Checked = st.Checked;
                else if (item is ToolStripMenuItem m) m.Checked = st.Checked;
            }
            if (item is ToolStripMenuItem mi && !(tool is PopupMenuTool) && sp.Shortcut != Shortcut.None)
                mi.ShortcutKeys = (Keys)sp.Shortcut;
        }

        /// <summary>A combo box or masked edit tool on a toolbar or menu: its caption beside the edit.</summary>
        sealed class EditBox : Panel
        {
            readonly UltraToolbarsManager manager;
            readonly ToolBase tool;
            readonly Label label;
            readonly ComboBox combo;
            readonly TextBox text;
            bool showing;

            public EditBox(UltraToolbarsManager manager, ToolBase tool)
            {
                this.manager = manager;
                this.tool = tool;
                Height = 23;
                label = new Label { AutoSize = true, Location = new Point(0, 4) };
                Controls.Add(label);
                if (tool is ComboBoxTool ct)
                {
                    combo = new ComboBox { Width = ct.SharedProps.Width > 0 ? ct.SharedProps.Width : 120, DropDownStyle = ct.DropDownStyle == DropDownStyle.DropDown ? ComboBoxStyle.DropDown : ComboBoxStyle.DropDownList };
                    combo.DropDown += (o, e) => { FillCombo(ct); manager.RaiseBeforeToolDropdown(tool); };
                    combo.SelectionChangeCommitted += (o, e) =>
                    {
                        if (showing) return;
                        manager.ActiveTool = tool;
                        var item = combo.SelectedItem as ValueListItem;
                        if (item != null) ct.SetValue(item.DataValue, true);
                    };
                    combo.TextUpdate += (o, e) => { if (!showing && combo.DropDownStyle == ComboBoxStyle.DropDown) ct.Text = combo.Text; };
                    combo.DropDownClosed += (o, e) => { manager.ActiveTool = tool; manager.RaiseAfterToolCloseup(tool); };
                    Controls.Add(combo);
                }
                else
                {
                    text = new TextBox { Width = tool.SharedProps.Width > 0 ? tool.SharedProps.Width : 90 };
                    text.TextChanged += (o, e) => { if (!showing) { manager.ActiveTool = tool; ((MaskedEditToolBase)tool).SetEditText(text.Text); } };
                    text.KeyDown += (o, e) =>
                    {
                        if (e.KeyCode != Keys.Enter) return;
                        e.SuppressKeyPress = true;
                        manager.RaiseToolClick(tool);
                    };
                    Controls.Add(text);
                }
            }

            /// <summary>The caption, then the edit; again when the tool strip gives the box its font.</summary>
            void Relayout()
            {
                var edit = (Control)combo ?? text;
                edit.BringToFront();
                edit.Left = label.Visible ? Math.Max(label.PreferredWidth, TextRenderer.MeasureText(label.Text, Font).Width) + 8 : 0;
                edit.Top = 0;
                Size = new Size(edit.Right + 2, Math.Max(edit.Height, 21));
            }

            protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); Relayout(); }

            public override Size GetPreferredSize(Size proposedSize) => Size;

            void FillCombo(ComboBoxTool ct)
            {
                showing = true;
                combo.BeginUpdate();
                combo.Items.Clear();
                foreach (ValueListItem i in ct.ValueList.ValueListItems) combo.Items.Add(i);
                combo.EndUpdate();
                var sel = ct.SelectedItem;
                if (sel != null) combo.SelectedItem = sel; else if (combo.DropDownStyle == ComboBoxStyle.DropDown) combo.Text = ct.Text;
                showing = false;
            }

            public void ShowTool()
            {
                showing = true;
                var sp = tool.SharedProps;
                label.Text = tool.CaptionResolved;
                label.Visible = sp.DisplayStyle != ToolDisplayStyle.ImageOnlyOnToolbars && !string.IsNullOrEmpty(label.Text);
                var edit = (Control)combo ?? text;
                edit.Enabled = sp.Enabled;
                if (combo != null) FillCombo((ComboBoxTool)tool);
                else
                {
                    var m = (MaskedEditToolBase)tool;
                    if (text.Text != m.CurrentEditText) text.Text = m.CurrentEditText;
                }
                Relayout();
                showing = false;
            }
        }

        // ---- layout files ----

        public void SaveAsXml(string fileName) => SaveAsXml(fileName, true);

        public void SaveAsXml(string fileName, bool saveUserCustomizations)
        {
            using (var fs = new FileStream(fileName, FileMode.Create, FileAccess.Write)) SaveAsXml(fs, saveUserCustomizations);
        }

        public void SaveAsXml(Stream stream) => SaveAsXml(stream, true);

        /// <summary>Writes what the user can change: whether the toolbars show, and each toolbar's tools in order.</summary>
        public void SaveAsXml(Stream stream, bool saveUserCustomizations)
        {
            // This stub ignores saveUserCustomizations, so false writes the same document as true.
            // In the library, that argument chooses whether the user's customizations go into the
            // file.
            var doc = new XmlDocument();
            var root = doc.CreateElement("ToolbarsLayout");
            root.SetAttribute("visible", visible ? "true" : "false");
            if (Ribbon.SelectedTab != null) root.SetAttribute("selectedTab", Ribbon.SelectedTab.Key);
            doc.AppendChild(root);
            foreach (UltraToolbar t in Toolbars)
            {
                var e = doc.CreateElement("Toolbar");
                e.SetAttribute("key", t.Key);
                e.SetAttribute("visible", t.Visible ? "true" : "false");
                e.SetAttribute("row", t.DockedRow.ToString());
                e.SetAttribute("column", t.DockedColumn.ToString());
                foreach (ToolBase tool in t.Tools)
                {
                    var te = doc.CreateElement("Tool");
                    te.SetAttribute("key", tool.Key);
                    te.SetAttribute("visible", tool.InstanceProps.Visible.ToString());
                    e.AppendChild(te);
                }
                root.AppendChild(e);
            }
            doc.Save(stream);
        }

        public void LoadFromXml(string fileName)
        {
            using (var fs = new FileStream(fileName, FileMode.Open, FileAccess.Read)) LoadFromXml(fs);
        }

        /// <summary>Restores a layout written by SaveAsXml; a file of another layout kind changes nothing.</summary>
        public void LoadFromXml(Stream stream)
        {
            var doc = new XmlDocument();
            doc.Load(stream);
            var root = doc.DocumentElement;
            if (root == null || root.Name != "ToolbarsLayout") return;
            loading = true;
            initCount++;
            try
            {
                visible = root.GetAttribute("visible") != "false";
                foreach (XmlElement e in root.SelectNodes("Toolbar"))
                {
                    var key = e.GetAttribute("key");
                    if (!Toolbars.Exists(key)) continue;
                    var t = Toolbars[key];
                    t.Visible = e.GetAttribute("visible") != "false";
                    int n;
                    if (int.TryParse(e.GetAttribute("row"), out n)) t.DockedRow = n;
                    if (int.TryParse(e.GetAttribute("column"), out n)) t.DockedColumn = n;
                    var keys = new List<string>();
                    foreach (XmlElement te in e.SelectNodes("Tool")) keys.Add(te.GetAttribute("key"));
                    t.Tools.Reorder(keys);
                    foreach (XmlElement te in e.SelectNodes("Tool"))
                    {
                        var tool = t.Tools.Find(te.GetAttribute("key"));
                        DefaultableBoolean v;
                        if (tool != null && Enum.TryParse(te.GetAttribute("visible"), out v)) tool.InstanceProps.Visible = v;
                    }
                }
                var sel = root.GetAttribute("selectedTab");
                if (!string.IsNullOrEmpty(sel) && Ribbon.Tabs.Exists(sel)) Ribbon.SelectedTab = Ribbon.Tabs[sel];
            }
            finally
            {
                initCount--;
                loading = false;
            }
            OnStructureChanged();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                foreach (var pair in contextMenus) { if (pair.Key.ContextMenuStrip == pair.Value) pair.Key.ContextMenuStrip = null; DisposeDropDowns(pair.Value.Items); pair.Value.Dispose(); }
                contextMenus.Clear();
                foreach (var s in strips) { DisposeDropDowns(s.Items); s.ContextMenuStrip?.Dispose(); }
                foreach (var h in hosts.Values) h.Dispose();
                hosts.Clear();
                if (container != null) container.HandleCreated -= ContainerHandleCreated;
            }
            base.Dispose(disposing);
        }
    }
}
