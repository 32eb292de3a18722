// Stand-in for the Infragistics toolbars: the event arguments and handlers of the toolbars manager (the tool that was
// clicked, changed or dropped down; the toolbar that the user changed), and its event manager switch.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinToolbars
{
    public class ToolEventArgs : EventArgs
    {
        public ToolEventArgs(ToolBase tool) { Tool = tool; }
        public ToolBase Tool { get; }
    }

    public class ToolClickEventArgs : ToolEventArgs
    {
        public ToolClickEventArgs(ToolBase tool, object listToolItem) : base(tool) { ListToolItem = listToolItem; }
        public object ListToolItem { get; }
    }

    public class ToolDropdownEventArgs : ToolEventArgs
    {
        public ToolDropdownEventArgs(ToolBase tool) : base(tool) { }
    }

    public class BeforeToolDropdownEventArgs : CancelEventArgs
    {
        public BeforeToolDropdownEventArgs(ToolBase tool) { Tool = tool; }
        public ToolBase Tool { get; }
    }

    public enum ToolbarModifiedType { Visibility = 0, ToolOrder, DockedPosition }

    public class ToolbarModifiedEventArgs : EventArgs
    {
        public ToolbarModifiedEventArgs(UltraToolbar toolbar, ToolbarModifiedType type) { Toolbar = toolbar; ModifiedType = type; }
        public UltraToolbar Toolbar { get; }
        public ToolbarModifiedType ModifiedType { get; }
    }

    public delegate void ToolEventHandler(object sender, ToolEventArgs e);
    public delegate void ToolClickEventHandler(object sender, ToolClickEventArgs e);
    public delegate void ToolDropdownEventHandler(object sender, ToolDropdownEventArgs e);
    public delegate void BeforeToolDropdownEventHandler(object sender, BeforeToolDropdownEventArgs e);
    public delegate void ToolbarModifiedEventHandler(object sender, ToolbarModifiedEventArgs e);

    /// <summary>Switches all events of the toolbars manager off and on.</summary>
    public class ToolbarsEventManager
    {
        public bool AllEventsEnabled { get; set; } = true;
        public bool IsEnabled(object eventId) => AllEventsEnabled;
        public void SetEnabled(object eventId, bool enabled) { AllEventsEnabled = enabled; }
    }

    /// <summary>The toolbars' resource strings; Customizer keeps those the program replaces.</summary>
    public static class Resources
    {
        public static Infragistics.Shared.ResourceCustomizer Customizer { get; } = new Infragistics.Shared.ResourceCustomizer();
    }
}
