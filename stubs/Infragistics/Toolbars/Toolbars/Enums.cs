// Stand-in for the Infragistics toolbars: the toolbar enums, with every value that the callers name.
using System;

namespace Infragistics.Win.UltraWinToolbars
{
    public enum DockedPosition { Left = 0, Right = 1, Top = 2, Bottom = 3, Floating = 4 }
    public enum ToolDisplayStyle { DefaultForToolType = 0, ImageOnlyOnToolbars, TextOnlyAlways, TextOnlyInMenus, ImageAndText }
    public enum ToolbarStyle { Default = 0, Office2000, OfficeXP, WindowsXPCommandBar, Office2003, VisualStudio2005, Office2007, Office2010, Office2013, WindowsXP }
    public enum RibbonToolSize { Default = 0, ImageOnly, Normal, Large }
    public enum FileMenuStyle { Default = 0, ApplicationMenu, ApplicationMenu2010 }

    [Flags]
    public enum RuntimeCustomizationOptions
    {
        None = 0,
        AllowAddRemove = 1,
        AllowAltClickToolDragging = 2,
        AllowCustomizeDialog = 4,
        AllowHiding = 8,
        AllowOnlyDockAndFloat = 16,
        AllowQuickCustomizeMenu = 32,
        CustomizeCommands = 64,
        CustomizeMenuOnly = 128,
        NoCustomizing = 256,
        ToolbarDisplayStyle = 512,
        ToolbarHiding = 1024,
        AllowAll = AllowAddRemove | AllowAltClickToolDragging | AllowCustomizeDialog | AllowHiding | AllowQuickCustomizeMenu,
    }
}
