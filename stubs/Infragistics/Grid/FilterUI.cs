// Stand-in for the Infragistics filter UI provider and the grid's custom filter dialog: the user picks an operator and types a value, which becomes the column's filter condition.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;

namespace Infragistics.Win.SupportDialogs.FilterUIProvider
{
    /// <summary>Set as a band's FilterUIProvider, it adds the operator entries (equals ..., contains ...) to the grid's filter menu.</summary>
    [ToolboxItem(true)]
    public class UltraGridFilterUIProvider : Component
    {
        public UltraGridFilterUIProvider() { }
        public UltraGridFilterUIProvider(IContainer container) : this() { container?.Add(this); }

        internal static readonly Tuple<FilterComparisionOperator, string, string>[] Operands =
        {
            Tuple.Create(FilterComparisionOperator.Equals, "UltraGridFilterUIProvider_EqualsOperand", "Equals..."),
            Tuple.Create(FilterComparisionOperator.NotEquals, "UltraGridFilterUIProvider_DoesNotEqualOperand", "Does Not Equal..."),
            Tuple.Create(FilterComparisionOperator.GreaterThan, "UltraGridFilterUIProvider_GreaterThanOperand", "Greater Than..."),
            Tuple.Create(FilterComparisionOperator.GreaterThanOrEqualTo, "UltraGridFilterUIProvider_GreaterThanOrEqualToOperand", "Greater Than Or Equal To..."),
            Tuple.Create(FilterComparisionOperator.LessThan, "UltraGridFilterUIProvider_LessThanOperand", "Less Than..."),
            Tuple.Create(FilterComparisionOperator.LessThanOrEqualTo, "UltraGridFilterUIProvider_LessThanOrEqualToOperand", "Less Than Or Equal To..."),
            Tuple.Create(FilterComparisionOperator.StartsWith, "UltraGridFilterUIProvider_BeginsWithOperand", "Begins With..."),
            Tuple.Create(FilterComparisionOperator.EndsWith, "UltraGridFilterUIProvider_EndsWithOperand", "Ends With..."),
            Tuple.Create(FilterComparisionOperator.Contains, "UltraGridFilterUIProvider_ContainsOperand", "Contains..."),
            Tuple.Create(FilterComparisionOperator.DoesNotContain, "UltraGridFilterUIProvider_DoesNotContainOperand", "Does Not Contain..."),
        };

        internal static string Text(string key, string fallback) => Resources.Customizer.GetCustomizedString(key) ?? fallback;
    }
}

namespace Infragistics.Win.UltraWinGrid
{
    /// <summary>Asks for one condition: an operator and a value, converted to the column's type where it can be.</summary>
    internal sealed class FilterConditionDialog : Form
    {
        /// <summary>
        /// The dialog takes one operator and one value. The grid's own custom filter dialog takes
        /// several conditions joined by And or Or.
        /// </summary>
        private static readonly Tuple<FilterComparisionOperator, string, string>[] Ops =
        {
            Tuple.Create(FilterComparisionOperator.Equals, "RowFilterDropDownEquals", "Equals"),
            Tuple.Create(FilterComparisionOperator.NotEquals, "RowFilterDropDownNotEquals", "Does not equal"),
            Tuple.Create(FilterComparisionOperator.LessThan, "RowFilterDropDownLessThan", "Less than"),
            Tuple.Create(FilterComparisionOperator.LessThanOrEqualTo, "RowFilterDropDownLessThanOrEqualTo", "Less than or equal to"),
            Tuple.Create(FilterComparisionOperator.GreaterThan, "RowFilterDropDownGreaterThan", "Greater than"),
            Tuple.Create(FilterComparisionOperator.GreaterThanOrEqualTo, "RowFilterDropDownGreaterThanOrEqualTo", "Greater than or equal to"),
            Tuple.Create(FilterComparisionOperator.Contains, "RowFilterDropDown_Operator_Contains", "Contains"),
            Tuple.Create(FilterComparisionOperator.DoesNotContain, "RowFilterDropDown_Operator_DoesNotContain", "Does not contain"),
            Tuple.Create(FilterComparisionOperator.StartsWith, "RowFilterDropDown_Operator_StartsWith", "Starts with"),
            Tuple.Create(FilterComparisionOperator.DoesNotStartWith, "RowFilterDropDown_Operator_DoesNotStartWith", "Does not start with"),
            Tuple.Create(FilterComparisionOperator.EndsWith, "RowFilterDropDown_Operator_EndsWith", "Ends with"),
            Tuple.Create(FilterComparisionOperator.DoesNotEndWith, "RowFilterDropDown_Operator_DoesNotEndWith", "Does not end with"),
            Tuple.Create(FilterComparisionOperator.Like, "RowFilterDropDown_Operator_Like", "Like"),
        };

        private readonly ComboBox op = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, Left = 10, Top = 32, Width = 170 };
        private readonly TextBox value = new TextBox { Left = 190, Top = 32, Width = 180 };
        private readonly UltraGridColumn column;

        private static string R(string key, string fallback) => GridResources.Get(key) ?? fallback;

        public FilterConditionDialog(UltraGridColumn column, FilterComparisionOperator preset)
        {
            this.column = column;
            Text = R("FilterDialogTitle", "Custom Filter");
            FormBorderStyle = FormBorderStyle.FixedDialog;
            MaximizeBox = MinimizeBox = false;
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.CenterParent;
            ClientSize = new Size(380, 100);
            Controls.Add(new Label { Left = 10, Top = 10, Width = 360, Text = column.Header.Caption });
            foreach (var o in Ops) op.Items.Add(R(o.Item2, o.Item3));
            op.SelectedIndex = Math.Max(0, Array.FindIndex(Ops, o => o.Item1 == preset));
            var ok = new Button { Text = R("FilterDialogOkButtonNoFiltersText", "OK"), Left = 214, Top = 66, Width = 75, DialogResult = DialogResult.OK };
            var cancel = new Button { Text = R("FilterDialogCancelButtonText", "Cancel"), Left = 295, Top = 66, Width = 75, DialogResult = DialogResult.Cancel };
            Controls.AddRange(new Control[] { op, value, ok, cancel });
            AcceptButton = ok; CancelButton = cancel;
        }

        public FilterCondition Condition
        {
            get
            {
                var kind = Ops[op.SelectedIndex].Item1;
                object v = value.Text;
                bool textOp = kind >= FilterComparisionOperator.Like;
                var t = Nullable.GetUnderlyingType(column.DataType) ?? column.DataType;
                if (!textOp && column.ValueList == null && t != typeof(string) && value.Text.Length > 0)
                {
                    try { v = Convert.ChangeType(value.Text, t, CultureInfo.CurrentCulture); } catch (Exception) { v = value.Text; }
                }
                if (value.Text.Length == 0 && !textOp) v = DBNull.Value;
                return new FilterCondition(column, kind, v);
            }
        }
    }
}
