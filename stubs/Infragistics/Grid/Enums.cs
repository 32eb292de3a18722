// Stand-in for the Infragistics grid: the grid's enums, with every value that the callers name.
using System;

namespace Infragistics.Win.UltraWinGrid
{
    public enum Activation { AllowEdit = 0, ActivateOnly = 1, NoEdit = 2, Disabled = 3 }
    public enum AllowAddNew { Default = 0, Yes, No, TemplateOnBottom, TemplateOnTop, TemplateOnTopWithTabRepeat, FixedAddRowOnTop, FixedAddRowOnBottom }
    public enum AllowColMoving { Default = 0, NotAllowed, WithinBand, WithinGroup }
    public enum AllowColSizing { Default = 0, None, Free, Synchronized }
    public enum AllowColSwapping { Default = 0, NotAllowed, WithinBand, WithinGroup }
    public enum AllowRowSummaries { Default = 0, True, False, BasedOnDataType, SingleSummary }
    public enum AutoFitStyle { None = 0, ResizeAllColumns, ExtendLastColumn }
    public enum ButtonDisplayStyle { Always = 0, OnMouseEnter, OnCellActivate, OnRowActivate, Never }
    public enum CellClickAction { Default = 0, Edit, RowSelect, CellSelect, EditAndSelectText, ActivateOnly, EditText, SelectRow }
    public enum CellDisplayStyle { Default = 0, FormattedText, PlainText, FullEditorDisplay }
    public enum ChildRow { First = 0, Last }
    public enum ColumnSizingArea { Default = 0, HeadersOnly, CellsOnly, EntireColumn }
    public enum ColumnStyle { Default = 0, Edit, EditButton, CheckBox, TriStateCheckBox, DropDown, DropDownList, DropDownValidate, Button, DropDownCalendar, Date, DateTime, Integer, Double, Currency, URL, Image }
    public enum ExcludeFromColumnChooser { Default = 0, True, False }
    public enum FilterComparisionOperator { Equals = 0, NotEquals, LessThan, LessThanOrEqualTo, GreaterThan, GreaterThanOrEqualTo, Like, Match, NotLike, DoesNotMatch, StartsWith, DoesNotStartWith, EndsWith, DoesNotEndWith, Contains, DoesNotContain, Custom }
    public enum FilterLogicalOperator { And = 0, Or }
    public enum FilterUIType { Default = 0, HeaderIcons, FilterRow }
    public enum GroupBySummaryDisplayStyle { Default = 0, Text, SummaryCells, SummaryCellsAlwaysBelowDescription }
    public enum HeaderCheckBoxAlignment { Default = 0, Left, Right, Center, Top, Bottom }
    public enum HeaderCheckBoxSynchronization { Default = 0, None, Band, RowsCollection }
    public enum HeaderCheckBoxVisibility { Default = 0, Never, Always, WhenUsingCheckEditor }
    public enum HeaderClickAction { Default = 0, Select, SortSingle, SortMulti, ExternalSortSingle, ExternalSortMulti }
    public enum PerformAutoSizeType { None = 0, VisibleRows, AllRowsInBand }
    [Flags]
    public enum PropertyCategories
    {
        General = 1, Bands = 2, AppearanceCollection = 4, ColScrollRegions = 8, RowScrollRegions = 16, Groups = 32,
        SortedColumns = 64, ColumnFilters = 128, Summaries = 256, UnboundColumns = 512, ValueLists = 1024, SortIndicators = 2048,
        AllExceptData = General | Bands | AppearanceCollection | ColScrollRegions | RowScrollRegions | Groups | SortedColumns | ColumnFilters | Summaries | UnboundColumns | ValueLists | SortIndicators,
        All = AllExceptData | 4096
    }
    public enum RefreshRow { RefreshDisplay = 0, FireInitializeRow, ReloadData }
    public enum RowFilterAction { Default = 0, HideFilteredOutRows, DisableFilteredOutRows, AppearancesOnly }
    public enum RowLayoutStyle { None = 0, ColumnLayout, GroupLayout }
    public enum RowSelectorHeaderStyle { Default = 0, None, ExtendFirstColumn, SeparateElement, ColumnChooserButton, ColumnChooserButtonFixedSize }
    public enum RowSizing { Default = 0, Fixed, Free, Synchronized, AutoFixed, AutoFree }
    public enum RowSizingArea { Default = 0, RowSelectorsOnly, RowBordersOnly, EntireRow }
    public enum ScrollBounds { ScrollToLastItem = 0, ScrollToFill }
    public enum ScrollStyle { Deferred = 0, Immediate }
    public enum SelectType { Default = 0, None, Single, Extended, SingleAutoDrag, ExtendedAutoDrag }
    public enum SortIndicator { None = 0, Ascending, Descending, Disabled }
    [Flags]
    public enum SummaryDisplayAreas { Default = 0, None = 1, Top = 2, TopFixed = 4, Bottom = 8, BottomFixed = 16, InGroupByRows = 32, GroupByRowsFooter = 64, HideDataRowFooters = 128, RootRowsFootersOnly = 256 }
    public enum SummaryPosition { UseSummaryPositionColumn = 0, Left, Center, Right }
    public enum SummaryType { Average = 0, Count, Custom, Maximum, Minimum, Sum, Formula, ExternalSummaryValue }
    public enum TabNavigation { NextCell = 0, NextControl, NextControlOnLastCell }
    public enum TipStyle { Default = 0, Show, Hide }
    public enum UltraGridAction
    {
        None = 0, AboveCell, BelowCell, NextCell, PrevCell, NextCellByTab, PrevCellByTab, EnterEditMode, ExitEditMode,
        NextRow, PrevRow, FirstRowInBand, LastRowInBand, ActivateCell, ToggleCheckbox, UndoCell, UndoRow, CommitRow, DeleteRows
    }
    public enum UpdateMode { OnRowChangeOrLostFocus = 0, OnCellChangeOrLostFocus, OnCellChange, OnRowChange, OnUpdate }
    public enum ViewStyle { SingleBand = 0, MultiBand }
    public enum ColumnChooserStyle { HiddenColumnsOnly = 0, AllColumnsWithCheckBoxes, AllColumnsAndChildBandsWithCheckBoxes }
    public enum MultipleBandSupport { SingleBandOnly = 0, ShowBandSelectionUI, DisplayColumnsFromAllBands }
    public enum ColumnDisplayOrder { Alphabetical = 0, SameAsGrid }
}
