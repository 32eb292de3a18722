// Stand-in for the Infragistics tab controls: the tab enums (UltraWinTabs and UltraWinTabControl), with every
// value that the callers name; they only choose looks, which the stand-in leaves to the WinForms TabControl.
namespace Infragistics.Win.UltraWinTabs
{
    public enum TabStyle
    {
        Default = 0, BoxForm, Dotnet, ExcelDocument, ExcelWithFlatBorder, ExcelXP, Flat, IE, Office2003, Office2003Admin,
        Office2007Ribbon, OutlookGroup, OutlookNavBarGroup, PropertyPage, SlantedBorderEngraved, SlantedVerticalOnActive,
        StateButtons, VisualStudio, VisualStudio2005, VisualStudio2008, WindowsXP, Wizard
    }
    public enum TabLayoutStyle { Default = 0, SingleRowAutoSize, SingleRowFixed, SingleRowSizeToFit, SingleRowTabsPerRow, MultiRowAutoSize, MultiRowSizeToFit, MultiRowTabsPerRow, MultiLine }
    public enum TabOrientation { Default = 0, TopLeft, TopRight, BottomLeft, BottomRight, LeftTop, LeftBottom, RightTop, RightBottom }
    public enum TabScrollButtons { Default = 0, None, Always, Automatic, FirstLast, NextPagePreviousPage }
}

namespace Infragistics.Win.UltraWinTabControl
{
    public enum UltraTabControlStyle
    {
        Default = 0, ButtonAndColoredUnderline, Excel, Excel2003, ExcelDefault, Flat, FlatThin, JustInTime, Office12, Office2003,
        Office2007Ribbon, Office2010, OfficeXP, OneNote, OutlookGroup, OutlookNavPane, OverlappedTabsWithCloseButton,
        PropertyPage, PropertyPage2003, ScrollMDI, Standard, StateButtons, Transparent, Visio, VisualStudio, VisualStudio2005,
        VisualStudio2010, WindowsForm, WindowsXP, WindowsXPCommand, WindowsXPCommandArea, WindowsXPCommandButton,
        WindowsXPCommandButtonArea, WindowsXPTabControl, Wizard
    }
    public enum ViewStyle { Default = 0, Standard, Office2003, Office2007, VisualStudio, VisualStudio2005 }
}
