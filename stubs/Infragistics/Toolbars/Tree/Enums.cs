// Stand-in for the Infragistics tree: the tree enums, with every value that the callers name.
namespace Infragistics.Win.UltraWinTree
{
    public enum SortType { Default = 0, None, Ascending, Descending }
    public enum ShowExpansionIndicator { Default = 0, Always, Never, CheckOnDisplay, CheckOnExpand, CheckOnExpandOrDisplay }
    public enum SelectType { Default = 0, None, Single, SingleAutoDrag, Extended, ExtendedAutoDrag }
    public enum CellClickAction { Default = 0, ActivateCell, EditAndSelectText, EditText, CellSelect, SelectRow, ActivateOnly }
}
