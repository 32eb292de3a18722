// Stand-in for the Infragistics WinForms controls: UltraTextEditor, UltraNumericEditor, UltraDateTimeEditor on a TextBox (dates
// drop down a MonthCalendar); keeps Value (Nothing when empty and nullable), Text, ValueChanged, masks and formats, limits.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public class UltraTextEditor : TextBoxEditorBase
    {
        public UltraTextEditor() { }

        public bool AcceptsReturn { get => textBox.AcceptsReturn; set => textBox.AcceptsReturn = value; }
        public bool AcceptsTab { get => textBox.AcceptsTab; set => textBox.AcceptsTab = value; }
        public CharacterCasing CharacterCasing { get => textBox.CharacterCasing; set => textBox.CharacterCasing = value; }
        public bool Multiline { get => textBox.Multiline; set => textBox.Multiline = value; }
        public ScrollBars Scrollbars { get => textBox.ScrollBars; set => textBox.ScrollBars = value; }
        public char PasswordChar { get => textBox.PasswordChar; set => textBox.PasswordChar = value; }
        public void ResetPasswordChar() => textBox.PasswordChar = '\0';
        /// <summary>
        /// Nullable and NullText are only stored in this stub and change nothing shown: an empty
        /// text editor shows an empty box, while the library's editor shows NullText when its value
        /// is empty.
        /// </summary>
        public bool Nullable { get; set; } = true;
        public string NullText { get; set; } = "";

        /// <summary>The text; setting Nothing or DBNull empties the editor.</summary>
        [Bindable(true)]
        public object Value
        {
            get => textBox.Text;
            set => textBox.Text = value == null || value is DBNull ? "" : Convert.ToString(value, CultureInfo.CurrentCulture);
        }

        protected override void OnInnerTextChanged()
        {
            base.OnInnerTextChanged();
            OnValueChanged(EventArgs.Empty);
        }
    }

    [ToolboxItem(false)]
    public class UltraNumericEditorBase : UltraWinEditorMaskedControlBase
    {
        NumericType numericType = NumericType.Integer;
        string mask;
        object value, minValue, maxValue;
        bool settingText;

        protected UltraNumericEditorBase()
        {
            textBox.TextAlign = HorizontalAlignment.Right;
            textBox.KeyPress += FilterKey;
            ShowText();
        }

        public NumericType NumericType { get => numericType; set { numericType = value; this.value = Coerce(this.value); ShowText(); } }
        public override string MaskInput { get => mask; set { mask = value; ShowText(); } }
        public override string FormatString { get => base.FormatString; set { base.FormatString = value; ShowText(); } }
        public override bool Nullable { get => base.Nullable; set { base.Nullable = value; ShowText(); } }
        public object MinValue { get => minValue; set => minValue = value; }
        public object MaxValue { get => maxValue; set => maxValue = value; }

        CultureInfo Culture => FormatProvider as CultureInfo ?? CultureInfo.CurrentCulture;
        NumberFormatInfo Nfi => (FormatProvider?.GetFormat(typeof(NumberFormatInfo)) as NumberFormatInfo) ?? Culture.NumberFormat;

        /// <summary>Digits after the decimal point that the mask allows ("nn,nnn.nn" gives 2).</summary>
        int Decimals
        {
            get
            {
                // Only the n placeholders after the first '.' and a leading '-' (see
                // AllowsNegative) are read from the mask here. Other mask characters are not
                // enforced as a pattern, as the library's MaskInput does. Typing is only filtered
                // key by key, in FilterKey.
                if (!string.IsNullOrEmpty(mask))
                {
                    int dot = mask.IndexOf('.');
                    return dot < 0 ? 0 : mask.Length - dot - 1 - mask.Substring(dot + 1).Replace("n", "").Length;
                }
                return numericType == NumericType.Integer ? 0 : 2;
            }
        }

        bool AllowsNegative => string.IsNullOrEmpty(mask) || mask.StartsWith("-");

        /// <summary>The number, or Nothing when the editor is empty and Nullable; an empty non-nullable editor gives 0.</summary>
        [Bindable(true)]
        public object Value
        {
            get => value ?? (Nullable ? null : Coerce(0));
            set
            {
                var v = value == null || value is DBNull || (value is string s && s.Trim() == "") ? null : Coerce(value);
                SetValue(v, true);
            }
        }

        void SetValue(object v, bool show)
        {
            bool changed = !ValueListItem.ValuesEqual(v, value) || (v == null) != (value == null);
            value = v;
            if (show) ShowText();
            if (changed) OnValueChanged(EventArgs.Empty);
        }

        object Coerce(object v)
        {
            if (v == null) return null;
            decimal d;
            if (v is string s)
            {
                if (!decimal.TryParse(s, NumberStyles.Number, Nfi, out d)) return value;
            }
            else d = Convert.ToDecimal(v, CultureInfo.InvariantCulture);
            switch (numericType)
            {
                case NumericType.Double: return (double)d;
                case NumericType.Decimal: return d;
                default:
                    d = Math.Round(d);
                    return d >= int.MinValue && d <= int.MaxValue ? (object)(int)d : (long)d;
            }
        }

        string Format(object v)
        {
            if (v == null) return Nullable ? "" : Format(Coerce(0));
            var f = FormatString;
            if (string.IsNullOrEmpty(f))
                f = (string.IsNullOrEmpty(mask) || mask.Contains(",") ? "N" : "F") + Decimals;
            try { return ((IFormattable)v).ToString(f, Nfi); }
            catch (FormatException) { return Convert.ToString(v, Nfi); }
        }

        void ShowText()
        {
            settingText = true;
            try { textBox.Text = value == null && Nullable && !Focused ? NullText : Format(value); }
            finally { settingText = false; }
        }

        protected override void OnInnerTextChanged()
        {
            base.OnInnerTextChanged();
            if (settingText) return;
            var t = textBox.Text.Trim();
            if (t == "" || t == "-") SetValue(null, false);
            else if (decimal.TryParse(t, NumberStyles.Number, Nfi, out var d)) SetValue(Coerce(d), false);
        }

        void FilterKey(object sender, KeyPressEventArgs e)
        {
            if (char.IsControl(e.KeyChar) || char.IsDigit(e.KeyChar)) return;
            var nfi = Nfi;
            string k = e.KeyChar.ToString();
            if (k == nfi.NegativeSign && AllowsNegative) return;
            if (Decimals > 0 && (k == nfi.NumberDecimalSeparator || ((e.KeyChar == '.' || e.KeyChar == ',') && k != nfi.NumberGroupSeparator)))
            {
                if (k != nfi.NumberDecimalSeparator) { e.Handled = true; textBox.SelectedText = nfi.NumberDecimalSeparator; }
                return;
            }
            if (k == nfi.NumberGroupSeparator) return;
            e.Handled = true;
        }

        protected override void CommitEdit()
        {
            var v = value;
            if (v != null && minValue != null && Convert.ToDecimal(v) < Convert.ToDecimal(minValue)) v = Coerce(minValue);
            if (v != null && maxValue != null && Convert.ToDecimal(v) > Convert.ToDecimal(maxValue)) v = Coerce(maxValue);
            if (v != null && Decimals >= 0 && numericType != NumericType.Integer) v = Coerce(Math.Round(Convert.ToDecimal(v), Decimals));
            if (!ValueListItem.ValuesEqual(v, value)) SetValue(v, false);
            BeginInvokeSafe(ShowText);
        }

        protected override void OnEnter(EventArgs e)
        {
            if (value == null && Nullable) { settingText = true; textBox.Text = ""; settingText = false; }
            base.OnEnter(e);
        }

        public override string Text
        {
            get => base.Text;
            set { if (string.IsNullOrEmpty(value)) Value = null; else Value = value; }
        }
    }

    public class UltraNumericEditor : UltraNumericEditorBase
    {
        public UltraNumericEditor() { }
    }

    /// <summary>A date editor: typed dates are taken on leaving, the drop-down button shows a calendar.</summary>
    public class UltraDateTimeEditor : UltraWinEditorMaskedControlBase
    {
        DateTime? value = DateTime.Today;
        string mask = "{date}";
        readonly DateTime minDate = new DateTime(1753, 1, 1), maxDate = new DateTime(9998, 12, 31);
        bool settingText;
        readonly EditorButton dropDownButton = new EditorButton("DropDown") { Text = "▾", Width = 12 };
        ToolStripDropDown dropDown;

        public UltraDateTimeEditor()
        {
            Nullable = true;
            ButtonsRight.Add(dropDownButton);
            ShowText();
        }

        public event EventHandler AfterCloseUp;
        public event CancelEventHandler BeforeDropDown;

        public override string MaskInput { get => mask; set { mask = string.IsNullOrEmpty(value) ? "{date}" : value; ShowText(); } }
        public override string FormatString { get => base.FormatString; set { base.FormatString = value; ShowText(); } }
        /// <summary>
        /// Any style except Never shows the button at all times here and reads back as Always. The
        /// library keeps the style that was set and shows the button on hover, focus or activation,
        /// as each style is named.
        /// </summary>
        public ButtonDisplayStyle DropDownButtonDisplayStyle
        {
            get => dropDownButton.Visible ? ButtonDisplayStyle.Always : ButtonDisplayStyle.Never;
            set => dropDownButton.Visible = value != ButtonDisplayStyle.Never;
        }

        bool HasTime => mask.Contains("{time}") || mask.Contains("hh") || mask.Contains("HH");
        CultureInfo Culture => FormatProvider as CultureInfo ?? CultureInfo.CurrentCulture;

        string DisplayFormat
        {
            get
            {
                if (!string.IsNullOrEmpty(FormatString)) return FormatString;
                var dtf = Culture.DateTimeFormat;
                var m = mask;
                if (m.Contains("{date}") || m.Contains("{time}"))
                    return m.Replace("{date}", dtf.ShortDatePattern).Replace("{time}", dtf.ShortTimePattern);
                m = m.Replace("hh:mm", "HH:\u0001").Replace("mm", "MM").Replace("\u0001", "mm");
                return m.Replace("/", "'/'");
            }
        }

        /// <summary>The date, or Nothing when the editor is empty.</summary>
        [Bindable(true)]
        public object Value
        {
            get => value;
            set
            {
                DateTime? v;
                if (value == null || value is DBNull || (value is string s && s.Trim() == "")) v = null;
                else if (value is DateTime d) v = d;
                else if (value is string s2 && TryParse(s2, out var p)) v = p;
                else v = Convert.ToDateTime(value, Culture);
                if (v.HasValue && !HasTime) v = v.Value.Date;
                SetValue(v, true);
            }
        }

        /// <summary>The date shown, or the earliest date (MinDate, 1.1.1753) when the editor is empty.</summary>
        public DateTime DateTime { get => value ?? minDate; set => Value = value; }

        bool TryParse(string s, out DateTime d)
        {
            return DateTime.TryParseExact(s.Trim(), DisplayFormat, Culture, DateTimeStyles.AllowWhiteSpaces, out d)
                || DateTime.TryParse(s, Culture, DateTimeStyles.AllowWhiteSpaces, out d);
        }

        void SetValue(DateTime? v, bool show)
        {
            bool changed = v != value;
            value = v;
            if (show) ShowText();
            if (changed) OnValueChanged(EventArgs.Empty);
        }

        void ShowText()
        {
            settingText = true;
            try { textBox.Text = value.HasValue ? value.Value.ToString(DisplayFormat, Culture) : (Focused ? "" : NullText); }
            finally { settingText = false; }
        }

        protected override void OnInnerTextChanged()
        {
            base.OnInnerTextChanged();
            if (settingText) return;
            var t = textBox.Text.Trim();
            if (t == "") SetValue(null, false);
            else if (TryParse(t, out var d) && d >= minDate && d <= maxDate) SetValue(HasTime ? d : d.Date, false);
        }

        protected override void CommitEdit() => BeginInvokeSafe(ShowText);

        protected override void OnEnter(EventArgs e)
        {
            if (!value.HasValue) { settingText = true; textBox.Text = ""; settingText = false; }
            base.OnEnter(e);
        }

        public override string Text
        {
            get => base.Text;
            set => Value = value;
        }

        protected override void OnEditorButtonClick(EditorButtonEventArgs e)
        {
            if (e.Button == dropDownButton) DropDown();
            else base.OnEditorButtonClick(e);
        }

        /// <summary>Shows the calendar; a picked day becomes the value.</summary>
        public void DropDown()
        {
            if (ReadOnly || !Enabled) return;
            var c = new CancelEventArgs();
            BeforeDropDown?.Invoke(this, c);
            if (c.Cancel) return;
            var cal = new MonthCalendar { MaxSelectionCount = 1, MinDate = minDate, MaxDate = maxDate };
            cal.SetDate(value ?? DateTime.Today);
            dropDown?.Dispose();
            dropDown = new ToolStripDropDown { Padding = Padding.Empty };
            dropDown.Items.Add(new ToolStripControlHost(cal) { Padding = Padding.Empty, Margin = Padding.Empty });
            cal.DateSelected += (s, ev) =>
            {
                var d = ev.Start.Date;
                if (HasTime && value.HasValue) d = d + value.Value.TimeOfDay;
                SetValue(d, true);
                dropDown.Close();
            };
            dropDown.Closed += (s, ev) => { AfterCloseUp?.Invoke(this, EventArgs.Empty); };
            dropDown.Show(this, new Point(0, Height));
        }

        // the calendar's drop-down goes with the editor (Mono keeps a drop-down that is only closed)
        protected override void Dispose(bool disposing) { if (disposing) dropDown?.Dispose(); base.Dispose(disposing); }
    }
}
