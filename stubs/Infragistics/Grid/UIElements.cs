// Stand-in for the Infragistics grid: the grid's UI elements (rows and cells under a point), built from what the DataGridView shows at that moment.
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinGrid
{
    public class UltraGridUIElement : UIElement
    {
        private readonly UltraGrid grid;
        internal UltraGridUIElement(UltraGrid grid) { this.grid = grid; }
        public override Control Control => grid;
        /// <summary>
        /// Setting Rect is ignored in this stub, while the setter of an Infragistics UIElement
        /// moves and sizes the element.
        /// </summary>
        public override Rectangle Rect { get => grid == null ? Rectangle.Empty : grid.ClientRectangle; set { } }
        public UltraGrid Grid => grid;

        /// <summary>Rebuilds the row and cell elements from the rows on screen.</summary>
        internal void Rebuild()
        {
            ChildElements.Clear();
            grid?.FillRowElements(this);
        }
    }

    public class RowUIElement : UIElement
    {
        internal RowUIElement(UIElement parent, UltraGridRow row, Rectangle rect) : base(parent) { Row = row; Rect = rect; }
        public UltraGridRow Row { get; }
        public override object Context => Row;
    }

    public class CellUIElement : UIElement
    {
        internal CellUIElement(UIElement parent, UltraGridCell cell, Rectangle rect) : base(parent) { Cell = cell; Rect = rect; }
        public UltraGridCell Cell { get; }
        public override object Context => Cell;
    }

    public partial class UltraGrid
    {
        internal void FillRowElements(UltraGridUIElement root)
        {
            if (view.RowCount == 0) return;
            int first = Math.Max(0, view.FirstDisplayedScrollingRowIndex);
            int count = view.DisplayedRowCount(true);
            for (int r = first; r < Math.Min(view.RowCount, first + count + 1); r++)
            {
                var rr = view.GetRowDisplayRectangle(r, false);
                if (rr.Height == 0) continue;
                // Rows hang straight under the grid element here, while Infragistics nests them
                // under data-area and row-column-region elements.
                var re = new RowUIElement(root, viewRows[r], rr);
                for (int c = 0; c < viewColumns.Count; c++)
                {
                    var cr = view.GetCellDisplayRectangle(c, r, false);
                    if (cr.Width > 0) new CellUIElement(re, viewRows[r].Cells[viewColumns[c]], cr);
                }
            }
        }
    }
}
