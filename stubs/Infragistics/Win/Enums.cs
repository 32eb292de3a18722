// Stand-in for the Infragistics WinForms controls: the shared enums, with every value that the callers name.
// They only carry the settings; where a control can show one (alignment, button style), it maps it onto WinForms.
namespace Infragistics.Win
{
    public enum DefaultableBoolean { Default = 0, True = 1, False = 2 }
    public enum Alpha { Default = 0, Opaque = 1, Transparent = 2, UseAlphaLevel = 3 }
    public enum GradientStyle
    {
        Default = 0, None, Vertical, Horizontal, BackwardDiagonal, ForwardDiagonal, Circular, Elliptical, Rectangular,
        VerticalBump, HorizontalBump, VerticalBumpInverted, HorizontalBottomToTop, DiagonalRight, GlassTop25Percent, GradientInverted
    }
    public enum GradientAlignment { Default = 0, Element, Container, Form, Client }
    public enum HAlign { Default = 0, Left, Center, Right }
    public enum VAlign { Default = 0, Top, Middle, Bottom }
    public enum TextTrimming { Default = 0, None, Character, Word, EllipsisCharacter, EllipsisWord, EllipsisPath }
    public enum ButtonDisplayStyle { Always = 0, OnMouseEnter, OnMouseEnterOrFocus, OnCellActivate, OnRowActivate, Never }
    public enum DropDownStyle { Default = 0, DropDown, DropDownList }
    public enum HeaderStyle { Default = 0, Standard, WindowsXPCommand, XPThemed, WindowsVista }
    public enum CheckStyle { Default = 0, CheckBox, RadioButton, None }
    public enum ItemCheckArea { Default = 0, CheckBox, Item }
    public enum EditorWithComboValueSource { Default = 0, SelectedItem, CheckedItems }
    public enum TextRenderingMode { Default = 0, GDI, GDIPlus }
    public enum ScaleImage { Never = 0, OnlyWhenNeeded, Always }
    public enum ToolTipImage { None = 0, Default, Info, Warning, Error, Custom }
    public enum ToolTipDisplayStyle { Default = 0, Standard, BalloonTip, Office2007 }
    public enum UIElementBorderStyle
    {
        Default = 0, None, Solid, Dashed, Dotted, Inset, InsetSoft, Raised, RaisedSoft, Etched, Rounded1, Rounded1Etched, Rounded4, Rounded4Thick, TwoColor, WindowsVista
    }
    public enum EmbeddableElementDisplayStyle
    {
        Default = 0, Standard, Office2000, OfficeXP, Office2003, VisualStudio2005, Office2007, WindowsVista, System, HotTracking,
        StandardAllowFocusRectangleAndHighlight, Office2010, Office2013, UnsetIsOffice2007ButtonStyle
    }
    public enum UIElementButtonStyle
    {
        Default = 0, Borderless, Button, Button3D, ButtonSoft, Flat, FlatBorderless, Office2003, Office2003Button, Office2003ToolbarButton,
        Office2007CheckBox, Office2007CommandButton, Office2007GlassButton, Office2007RibbonButton, Office2007ToggleButton,
        Office2010Button, Office2010ButtonSeries, Office2010CommandButton, Office2010ToggleButton, Office2013Button, OfficeXPButton,
        PopupBorderless, PopupSoft, ScenicRibbonButton, VistaButton, VistaToolbarButton, VisualStudio2005Button, WindowsVista,
        WindowsVistaButton, WindowsXPButton, WindowsXPCommandButton, WindowsXPToolbarButton
    }
}

namespace Infragistics.Win.Misc
{
    public enum GroupBoxBorderStyle
    {
        Default = 0, None, Alternate, Backdrop, CustomSolid, Etched, Etched3D, FlatBorder, HeaderLine, HeaderSolid, Office2003, Office2003Header,
        Office2007Ribbon, RaisedFlat, RaisedInner, RaisedSoft, Rectangle3D, Rectangular3D, RectangularBump, RectangularDoubleSolid,
        RectangularEtched, RectangularInset, RectangularInsetSoft, RectangularRaised, RectangularSolid, Rounded, Rounded3, Rounded4,
        RoundedBorders, RoundedFlat, RoundedPictureBox, RoundedRaised, RoundedRaisedThick, RoundedSoft, RoundedSoftAndFill,
        RoundedSoftCorners, RoundedSoftFlat, RoundedSoftRaised, RoundedSolid, RoundedSolid2, Seamless75, Solid, UseAppearance, XPThemed3D
    }
    public enum GroupBoxViewStyle { Default = 0, Standard, Office2003, Office2007, VisualStudio2005, XP }
    public enum GroupBoxHeaderPosition { Default = 0, TopInsideBorder, TopOnBorder, TopOutsideBorder, BottomInsideBorder, BottomOnBorder, BottomOutsideBorder, LeftInsideBorder, LeftOnBorder, RightInsideBorder, RightOnBorder }
}

namespace Infragistics.Win.UltraWinEditors
{
    public enum NumericType { Integer = 0, Double = 1, Decimal = 2 }
}

namespace Infragistics.Win.UltraWinMaskedEdit
{
    public enum MaskedEditTabNavigation { NextSection = 0, NextControl, Next, NextItem, NextControlOnLastCharacter }
}
