// Stand-in for the Infragistics controls: the small pieces beside the toolbars that the callers only name — the
// explorer bar's group event (a group with its key), the tabbed MDI manager type, and the ribbon customization
// provider (keeps whether the user may customize the ribbon).
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinExplorerBar
{
    public class UltraExplorerBarGroup
    {
        public UltraExplorerBarGroup() { }
        public UltraExplorerBarGroup(string key) { Key = key; }
        public string Key { get; set; }
        public string Text { get; set; }
    }

    public class GroupEventArgs : EventArgs
    {
        public GroupEventArgs(UltraExplorerBarGroup group) { Group = group; }
        public UltraExplorerBarGroup Group { get; }
    }
}

namespace Infragistics.Win.UltraWinTabbedMdi
{
    /// <summary>Named by an Imports only; no caller creates one.</summary>
    public class UltraTabbedMdiManager : Component
    {
        public UltraTabbedMdiManager() { }
        public UltraTabbedMdiManager(IContainer container) { container?.Add(this); }
    }
}

namespace Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
{
    public class UltraRibbonCustomizationProvider : Component
    {
        public UltraRibbonCustomizationProvider() { }
        public UltraRibbonCustomizationProvider(IContainer container) { container?.Add(this); }
        public bool AllowRibbonCustomization { get; set; } = true;
    }
}
