/*
 * Holds a flat set of string constants. Version labels in "major.minor" form each head a block of
 * feature and sub-feature names listed after them. The class has no methods or state and only
 * supplies fixed text. Because the members are const, their values are compiled into any code in
 * the assembly that reads them, so changing a value means rebuilding that code.
 */
namespace Infragistics
{
    /// <summary>
    /// Static and internal, so it cannot be instantiated and is visible only inside its own
    /// assembly.
    /// </summary>
    internal static class FeatureInfo
    {
        /// <summary>
        /// Version constants follow the pattern Version_&lt;major&gt;_&lt;minor&gt;, and the value
        /// replaces the underscore with a dot, as in "9.2".
        /// </summary>
        internal const string Version_9_2 = "9.2";
        internal const string FeatureName_ColumnMovingIndicators = "ColumnMovingIndicators";
        internal const string FeatureName_ControlContainerEditor = "ControlContainerEditor";
        internal const string FeatureName_RowSelectorStateSpecificImages = "RowSelectorStateSpecificImages";
        internal const string FeatureName_UltraTilePanel = "UltraTilePanel";
        internal const string FeatureName_UltraTimeLineView = "UltraTimeLineView";
        internal const string FeatureName_CellActiveAppearance = "CellActiveAppearance";
        internal const string Version_10_1 = "10.1";
        internal const string FeatureName_AutoSuggestFilterMode = "AutoSuggestFilterMode";
        internal const string FeatureName_UltraGanttView = "UltraGanttView";
        internal const string FeatureName_UltraSplitter = "UltraSplitter";
        internal const string FeatureName_ActivityIndicator = "ActivityIndicator";
        internal const string FeatureName_UltraMessageBox = "UltraMessageBox";
        /// <summary>
        /// The value drops the parent prefix that the identifier carries and is just
        /// "TaskSettings", so only the identifier ties it to UltraGanttView.
        /// </summary>
        internal const string SubFeatureName_UltraGanttView_TaskSettings = "TaskSettings";
        internal const string Version_10_2 = "10.2";
        internal const string FeatureName_UltraGanttView_TaskWorkingHourMode = "UltraGanttView_TaskWorkingHourMode";
        internal const string FeatureName_UltraFormManager = "UltraFormManager";
        internal const string FeatureName_RuntimeDialogRestyling = "RuntimeDialogRestyling";
        internal const string FeatureName_TimeSpanEditor = "TimeSpanEditor";
        internal const string Version_10_3 = "10.3";
        internal const string FeatureName_Office2010BackStage = "Office2010BackStage";
        internal const string FeatureName_Editors_WindowsMessages = "Editors_WindowsMessages";
        internal const string FeatureName_Office2010Ribbon = "Office2010Ribbon";
        internal const string Version_11_1 = "11.1";
        internal const string FeatureName_IGWord = "IGWord";
        internal const string FeatureName_WinGridWordWriter = "WinGridWordWriter";
        /// <summary>
        /// Refer to this member by its identifier as written; its string value is spelled
        /// "RibbonCustomization".
        /// </summary>
        internal const string FeatureName_RibbonCustomizaton = "RibbonCustomization";
        internal const string FeatureName_FormattedTextWordWriter = "FormattedTextWordWriter";
        internal const string FeatureName_IGWordDOM = "IGWordDOM";
        internal const string Version_11_2 = "11.2";
        /// <summary>
        /// From here on, several values contain spaces and differ from their identifiers, such as
        /// "WinGrid Asynchronous Exporting". A match by value needs the exact string, spaces
        /// included.
        /// </summary>
        internal const string FeatureName_WinGridAsynchronousExporting = "WinGrid Asynchronous Exporting";
        internal const string FeatureName_ExcelAdditions = "ExcelAdditions";
        internal const string FeatureName_GanttViewCustomColumns = "GanttView Custom Columns";
        internal const string FeatureName_ExcelShapesSupport = "ExcelShapesSupport";
        internal const string FeatureName_IGGrammar = "IGGrammar";
        internal const string SubFeatureName_GanttViewCustomColumns_Sorting = "GanttView Custom Columns Sorting";
        internal const string Version_12_1 = "12.1";
        /// <summary>
        /// The value is "UltraGanttView Printing" while the identifier says GanttViewPrinting, so
        /// the string cannot be predicted from the identifier.
        /// </summary>
        internal const string FeatureName_GanttViewPrinting = "UltraGanttView Printing";
        internal const string FeatureName_WinGridExternalSummaryCalculations = "WinGrid External Summary Calculations";
        internal const string FeatureName_ExcelTables = "ExcelTables";
        internal const string FeatureName_ExcelCellFormats = "ExcelCellFormats";
        internal const string FeatureName_ExcelGetCellByName = "ExcelGetCellByName";
        internal const string FeatureName_WinGridEmptyMessage = "WinGrid Empty Message";
        internal const string FeatureName_WinGridExternalFiltering = "WinGrid External Filtering";
        internal const string Version_12_2 = "12.2";
        internal const string FeatureName_WindowsTouchFriendlyMetrics = "Windows Touch Friendly Metrics";
        internal const string FeatureName_SetScrollBarHeightAndWidthImplementation = "Set ScrollBar Height and Width Implementation";
    }
}
