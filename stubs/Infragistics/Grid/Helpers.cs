// Stand-in for the Infragistics grid: small helpers that apply appearances to the shown cells, look up value list texts and the grid's customized strings.
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;

namespace Infragistics.Win.UltraWinGrid
{
    internal static class Apps
    {
        public static Color? Back(Appearance a) => a == null ? null : a.BackColor;
        public static Color? Fore(Appearance a) => a == null ? null : a.ForeColor;

        /// <summary>Puts the colours, font and alignment that the appearance sets onto the cell style.</summary>
        public static void Apply(Appearance a, DataGridViewCellStyle st, bool withFont)
        {
            if (a == null) return;
            if (!a.BackColor.IsEmpty) st.BackColor = a.BackColor;
            if (!a.ForeColor.IsEmpty) st.ForeColor = a.ForeColor;
            if (withFont && a.HasFontData) st.Font = a.FontData.CreateFont(st.Font ?? Control.DefaultFont);
            switch (a.TextHAlign)
            {
                case HAlign.Left: st.Alignment = DataGridViewContentAlignment.MiddleLeft; break;
                case HAlign.Center: st.Alignment = DataGridViewContentAlignment.MiddleCenter; break;
                case HAlign.Right: st.Alignment = DataGridViewContentAlignment.MiddleRight; break;
            }
        }
    }

    internal static class ValueLists
    {
        public static object FromEditor(object editor)
        {
            if (editor is UltraComboEditor combo && combo.Items.Count > 0) return combo.ValueList;
            return null;
        }

        public static string DisplayText(object valueList, object value)
        {
            if (valueList is ValueList vl)
            {
                var item = vl.ValueListItems.ValueListItemFromValue(value);
                return item?.DisplayText;
            }
            return null;
        }

        public static object DataValueFor(object valueList, string text)
        {
            if (valueList is ValueList vl)
            {
                var item = vl.ValueListItems.Find(text);
                if (item != null) return item.DataValue;
            }
            return text;
        }
    }

    internal static class GridResources
    {
        public static string Get(string key) => Resources.Customizer.GetCustomizedString(key);
    }

    /// <summary>The grid's customizable strings (filter drop-down texts and the like).</summary>
    public static class Resources
    {
        public static Infragistics.Shared.ResourceCustomizer Customizer { get; } = new Infragistics.Shared.ResourceCustomizer();
    }
}
