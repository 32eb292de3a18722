// Stand-in for the Infragistics grid: the column chooser, a tool window listing a band's columns with check boxes that show or hide them in the grid.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
    public class UltraGridColumnChooser : Control
    {
        private readonly CheckedListBox list = new CheckedListBox { Dock = DockStyle.Fill, CheckOnClick = true, IntegralHeight = false, BorderStyle = BorderStyle.None };
        private UltraGrid sourceGrid;
        private UltraGridBand currentBand;
        private ColumnDisplayOrder displayOrder = ColumnDisplayOrder.SameAsGrid;
        private bool filling;

        public UltraGridColumnChooser()
        {
            Controls.Add(list);
            list.ItemCheck += List_ItemCheck;
        }

        public UltraGrid SourceGrid { get => sourceGrid; set { sourceGrid = value; Fill(); } }
        public UltraGridBand CurrentBand { get => currentBand ?? sourceGrid?.DisplayLayout.FirstBand; set { currentBand = value; Fill(); } }
        public ColumnChooserStyle Style { get; set; } = ColumnChooserStyle.AllColumnsWithCheckBoxes;
        /// <summary>
        /// This setting is only stored, and the list shows just the one band from CurrentBand,
        /// whereas the Infragistics chooser uses it to decide whether the user can pick among
        /// bands.
        /// </summary>
        public MultipleBandSupport MultipleBandSupport { get; set; }
        public ColumnDisplayOrder ColumnDisplayOrder { get => displayOrder; set { displayOrder = value; Fill(); } }

        private sealed class Entry
        {
            public UltraGridColumn Column;
            public override string ToString() => !string.IsNullOrEmpty(Column.ColumnChooserCaption) ? Column.ColumnChooserCaption : Column.Header.Caption;
        }

        /// <summary>Lists the band's columns that are not excluded; hidden-only style lists just the hidden ones.</summary>
        private void Fill()
        {
            filling = true;
            try
            {
                list.Items.Clear();
                var band = CurrentBand;
                if (band == null) return;
                IEnumerable<UltraGridColumn> cols = band.OrderedColumns(true).Where(c => c.ExcludeFromColumnChooser != ExcludeFromColumnChooser.True);
                if (Style == ColumnChooserStyle.HiddenColumnsOnly) cols = cols.Where(c => c.Hidden);
                var entries = cols.Select(c => new Entry { Column = c }).ToList();
                if (displayOrder == ColumnDisplayOrder.Alphabetical) entries.Sort((a, b) => string.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase));
                foreach (var e in entries) list.Items.Add(e, !e.Column.Hidden);
            }
            finally { filling = false; }
        }

        private void List_ItemCheck(object sender, ItemCheckEventArgs e)
        {
            if (filling) return;
            var col = ((Entry)list.Items[e.Index]).Column;
            col.Hidden = e.NewValue != CheckState.Checked;
            sourceGrid?.RaiseColumnHidden(col);
        }
    }

    public class ColumnChooserDialog : Form
    {
        public ColumnChooserDialog() : this(1.0F) { }
        public ColumnChooserDialog(float scale)
        {
            ColumnChooserControl = new UltraGridColumnChooser { Dock = DockStyle.Fill };
            Controls.Add(ColumnChooserControl);
            FormBorderStyle = FormBorderStyle.SizableToolWindow;
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.CenterParent;
            Text = "Column Chooser";
        }

        public UltraGridColumnChooser ColumnChooserControl { get; }
    }
}
