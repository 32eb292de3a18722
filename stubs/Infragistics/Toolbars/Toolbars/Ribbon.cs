// Stand-in for the Infragistics toolbars: toolbars, the ribbon with its tabs and groups, the application menu, the
// quick access toolbar and the tab item toolbar. They keep their tools, captions and visibility; the manager shows
// them (a ribbon as a row of tab headers with a "Datei" menu over a tool strip of the selected tab's groups).
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinToolbars
{
    public class ToolbarSettings
    {
        public DefaultableBoolean AllowCustomize { get; set; }
        public DefaultableBoolean AllowFloating { get; set; }
        public DefaultableBoolean AllowHiding { get; set; }
        public DefaultableBoolean AllowDockBottom { get; set; }
        public DefaultableBoolean AllowDockLeft { get; set; }
        public DefaultableBoolean AllowDockRight { get; set; }
        public DefaultableBoolean AllowDockTop { get; set; }
        public DefaultableBoolean ShowToolTips { get; set; }
        public DefaultableBoolean ShowIconArea { get; set; }
        public ToolDisplayStyle ToolDisplayStyle { get; set; }
        /// <summary>
        /// These appearance properties are plain auto-properties that stay null until something
        /// assigns them, unlike Infragistics, whose appearance getters create an Appearance on
        /// first read, so code such as Settings.Appearance.BackColor = x throws here unless an
        /// Appearance was assigned first.
        /// </summary>
        public Appearance Appearance { get; set; }
        public Appearance DockedAppearance { get; set; }
        public Appearance ToolAppearance { get; set; }
        public Appearance HotTrackAppearance { get; set; }
    }

    public class UltraToolbar
    {
        bool visible = true;
        string text;

        public UltraToolbar(string key)
        {
            Key = key ?? "";
            NonInheritedTools = new ToolsCollection(() => Manager);
            Settings = new ToolbarSettings();
        }

        public string Key { get; }
        public string Text { get => text ?? Key; set { text = value; Manager?.OnStructureChanged(); } }
        public bool Visible
        {
            get => visible;
            set
            {
                if (visible == value) return;
                visible = value;
                Manager?.OnStructureChanged();
                Manager?.RaiseToolbarModified(this);
            }
        }
        public ToolsCollection NonInheritedTools { get; }
        /// <summary>The toolbar's tools (the same list as NonInheritedTools).</summary>
        public ToolsCollection Tools => NonInheritedTools;
        public ToolbarSettings Settings { get; }
        public int DockedColumn { get; set; }
        public int DockedRow { get; set; }
        public DockedPosition DockedPosition { get; set; } = DockedPosition.Top;
        public bool ShowInToolbarList { get; set; } = true;
        public bool IsMainMenuBar { get; set; }
        public Point FloatingLocation { get; set; }
        public Size FloatingSize { get; set; }
        public object Tag { get; set; }
        public UltraToolbarsManager ToolbarsManager => Manager;

        internal UltraToolbarsManager Manager { get; set; }

        public override string ToString() => Text;
    }

    public class RibbonGroupSettings
    {
        public Appearance Appearance { get; set; }
        public Appearance CollapsedAppearance { get; set; }
        public Appearance CaptionAppearance { get; set; }
        public DefaultableBoolean CanCollapse { get; set; }
        public DefaultableBoolean ShowToolTips { get; set; }
    }

    public class RibbonGroup
    {
        bool visible = true;
        string caption;

        public RibbonGroup(string key) : this(key, null) { }
        public RibbonGroup(string key, string caption)
        {
            Key = key ?? "";
            this.caption = caption;
            Tools = new ToolsCollection(() => Tab?.Ribbon?.Manager);
            Settings = new RibbonGroupSettings();
        }

        public string Key { get; }
        public string Caption { get => caption ?? Key; set { caption = value; Changed(); } }
        public bool Visible { get => visible; set { if (visible != value) { visible = value; Changed(); } } }
        public ToolsCollection Tools { get; }
        public RibbonGroupSettings Settings { get; }
        public RibbonTab Tab { get; internal set; }
        public object Tag { get; set; }

        void Changed() { Tab?.Changed(); }
        public override string ToString() => Caption;
    }

    public class RibbonTab
    {
        bool visible = true;
        string caption;

        public RibbonTab(string key) : this(key, null) { }
        public RibbonTab(string key, string caption)
        {
            Key = key ?? "";
            this.caption = caption;
            Groups = new RibbonGroupCollection(this);
        }

        public string Key { get; }
        public string Caption { get => caption ?? Key; set { caption = value; Changed(); } }
        public bool Visible { get => visible; set { if (visible != value) { visible = value; Changed(); } } }
        public RibbonGroupCollection Groups { get; }
        public Ribbon Ribbon { get; internal set; }
        public object Tag { get; set; }
        public bool Selected => Ribbon != null && Ribbon.SelectedTab == this;

        internal void Changed() { Ribbon?.Changed(); }
        public override string ToString() => Caption;
    }

    public class ApplicationMenuAreaSettings
    {
        public Appearance Appearance { get; set; }
        public DefaultableBoolean ShowIconArea { get; set; }
        public DefaultableBoolean ShowToolTips { get; set; }
        public Appearance ToolAppearance { get; set; }
    }

    /// <summary>A list of tools in the ribbon's application menu (left or right area, or the 2010 navigation menu).</summary>
    public class ApplicationMenuArea
    {
        internal ApplicationMenuArea(Ribbon ribbon)
        {
            NonInheritedTools = new ToolsCollection(() => ribbon.Manager);
            Settings = new ApplicationMenuAreaSettings();
        }

        public ToolsCollection NonInheritedTools { get; }
        public ToolsCollection Tools => NonInheritedTools;
        public ApplicationMenuAreaSettings Settings { get; }
    }

    public class ApplicationMenu
    {
        internal ApplicationMenu(Ribbon ribbon)
        {
            ToolAreaLeft = new ApplicationMenuArea(ribbon);
            ToolAreaRight = new ApplicationMenuArea(ribbon);
            FooterToolbar = new ApplicationMenuArea(ribbon);
        }

        public ApplicationMenuArea ToolAreaLeft { get; }
        public ApplicationMenuArea ToolAreaRight { get; }
        public ApplicationMenuArea FooterToolbar { get; }
    }

    public class ApplicationMenu2010
    {
        internal ApplicationMenu2010(Ribbon ribbon) { NavigationMenu = new ApplicationMenuArea(ribbon); }

        public ApplicationMenuArea NavigationMenu { get; }
        public Size MinimumFormSize { get; set; }
        public Appearance Appearance { get; set; }
    }

    public class QuickAccessToolbarSettings
    {
        public ToolDisplayStyle ToolDisplayStyle { get; set; }
        public Appearance Appearance { get; set; }
    }

    public class QuickAccessToolbar
    {
        internal QuickAccessToolbar(Ribbon ribbon)
        {
            NonInheritedTools = new ToolsCollection(() => ribbon.Manager);
            Settings = new QuickAccessToolbarSettings();
        }

        public ToolsCollection NonInheritedTools { get; }
        public ToolsCollection Tools => NonInheritedTools;
        public QuickAccessToolbarSettings Settings { get; }
        public bool Visible { get; set; } = true;
    }

    public class TabItemToolbar
    {
        internal TabItemToolbar(Ribbon ribbon) { NonInheritedTools = new ToolsCollection(() => ribbon.Manager); }

        public ToolsCollection NonInheritedTools { get; }
        public ToolsCollection Tools => NonInheritedTools;
    }

    public class Ribbon
    {
        bool visible;
        RibbonTab selectedTab;

        internal Ribbon(UltraToolbarsManager manager)
        {
            Manager = manager;
            Tabs = new RibbonTabCollection(this);
            ApplicationMenu = new ApplicationMenu(this);
            ApplicationMenu2010 = new ApplicationMenu2010(this);
            QuickAccessToolbar = new QuickAccessToolbar(this);
            TabItemToolbar = new TabItemToolbar(this);
        }

        internal UltraToolbarsManager Manager { get; }

        public bool Visible { get => visible; set { visible = value; Changed(); } }
        public RibbonTabCollection Tabs { get; }
        /// <summary>The ribbon's own tabs (the same list as Tabs).</summary>
        public RibbonTabCollection NonInheritedRibbonTabs => Tabs;
        public ApplicationMenu ApplicationMenu { get; }
        public ApplicationMenu2010 ApplicationMenu2010 { get; }
        public QuickAccessToolbar QuickAccessToolbar { get; }
        public TabItemToolbar TabItemToolbar { get; }
        public string Caption { get; set; }
        public string FileMenuButtonCaption { get; set; }
        public FileMenuStyle FileMenuStyle { get; set; }
        public object RibbonCustomizationProvider { get; set; }
        /// <summary>
        /// Like the settings classes, CaptionAreaAppearance and GroupSettingsAppearance give null
        /// until assigned in this stub, while the Infragistics ribbon creates an appearance when
        /// the property is first read.
        /// </summary>
        public Appearance CaptionAreaAppearance { get; set; }
        public Appearance GroupSettingsAppearance { get; set; }
        public bool IsMinimized { get; set; }

        /// <summary>The shown tab; the first visible tab when none was chosen or the chosen one is hidden.</summary>
        public RibbonTab SelectedTab
        {
            get
            {
                if (selectedTab != null && selectedTab.Visible && Tabs.IndexOf(selectedTab) >= 0) return selectedTab;
                foreach (RibbonTab t in Tabs) if (t.Visible) return t;
                return null;
            }
            set { selectedTab = value; Changed(); }
        }

        internal void Changed() { Manager?.OnStructureChanged(); }
    }
}
